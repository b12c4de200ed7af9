' Shows one property (Liegenschaft) inside a host viewer window as data controls, picture
' thumbnails, a browser start page, and document and report commands. A property arrives through
' session events from the tree: OnSessionValueChanged stores its id in m_LiegID and calls
' LoadDaten, which clears and places the controls and starts BWLoadAsync. The worker loads each
' control in m_list, then the rebuild warning and the pictures, and hands every result to
' BWLoadAsync_ProgressChanged through ReportProgress so the UI is only touched on the UI thread.
' PlanAnzeigen and GrafikAnzeigen switch between this overview and the host's tool container, and
' they use the host references that OnExtensionPointChanged stores. The report menu handlers open
' report windows and subscribe UpdateReportDataset, which reshapes each dataset before it is
' displayed.
Imports TORTERIO
Imports DRARALIOSecure
Imports CefSharpBrowserControls
Imports TORTERIO.BLL.Documents

Public Class ucLiegUebersicht_SelviVo

    ''' <summary>
    ''' Opened in the constructor from the DataSource setting. Every query, document load, area
    ''' lookup and report connection in this class goes through it.
    ''' </summary>
    Private m_datasource As TORTERIO.XMLStructure.TORTERIODataSource
    ''' <summary>
    ''' Inherited policy for ProvidedName; the constructor sets cmdAddVorlage's enabled state from
    ''' its AllowWrite once, while the click handler looks up the policies again.
    ''' </summary>
    Private m_SecPolicy As DRARALIOSecurityPolicy
    Private m_SecPolicyBezugsgroesse As DRARALIOSecurityPolicy
    Private m_Header As TORTERIO.PlugInLib.ucHeader
    Private m_LiegID As String = ""

    ''' <summary>
    ''' LoadBilder's SQL repeats this value as a literal category filter, so the constant and that
    ''' query must change together.
    ''' </summary>
    Public Const ProvidedName As String = "LiegenschaftUebersicht"
    Public Const ProvidedNameBezugsgroesse As String = "LiegenschaftsmanagementBezugsgroesse"

    ''' <summary>
    ''' Host window and tool container, set by OnExtensionPointChanged. PlanAnzeigen dereferences
    ''' both and GrafikAnzeigen the tool container, so these must have arrived before either runs,
    ''' or a NullReferenceException results.
    ''' </summary>
    Private m_ViewerDocWindow As Form
    Private m_ViewerDocControl As Control
    Private m_pluginmanager As TORTERIO.PlugInLib.PlugInManager
    ''' <summary>
    ''' True until a property node is selected; while it is true, OnExtensionPointChanged does not
    ''' switch the host to the plan view.
    ''' </summary>
    Private m_Startplan As Boolean = True
    ''' <summary>
    ''' Holds whichever Grunddaten control the constructor picks for m_Kunde; typed Object so both
    ''' variants fit.
    ''' </summary>
    Private m_ucGrunddaten As Object
    Private m_ucFlaechen As Object = New ucMFlaechen_SelviVo
    Private m_ucFlaechen2 As Object = New ucMFlaechen2
    Private m_ucZuweisung As Object = New ucMZuweisungen
    Private m_ucBezugsgroessen As Object = New ucBezugsgroessen_SelviVo
    ''' <summary>
    ''' Height for TableLayoutPanel1 row 0, applied when the picture report arrives. LoadBilder sets
    ''' it to 250 with pictures and 160 without, replacing any value given through Zeilenhoehe.
    ''' </summary>
    Private m_zeilenhoehe As Double
    ''' <summary>
    ''' Data controls in load order. The worker loads and reports them in this order, and
    ''' LoadUsercontrolsLeer and ProgressChanged find them by type name rather than by field.
    ''' </summary>
    Private m_list As New List(Of IAsyncUsercontrol)
    Private m_Cancel As Boolean = False
    ''' <summary>
    ''' Customer key read once in the constructor; it chooses the layout, logo and Grunddaten
    ''' control there and the panel mapping in LoadUsercontrolsLeer.
    ''' </summary>
    Private m_Kunde As String = ""

    Private WithEvents m_Browser As CefSharpBrowserWinForms
    ''' <summary>
    ''' Path of the local start page; every navigation to it first checks that the file exists.
    ''' </summary>
    Private m_Url As String = ""

    Public Property Pluginmanager() As Object
        Get
            Return m_pluginmanager
        End Get
        Set(ByVal value As Object)
            ' The value is cast to PlugInManager, so any other object type throws
            ' InvalidCastException. Each assignment subscribes OnExtensionPointChanged on the
            ' manager just set; the same manager is later passed to every LoadDataAsync call.
            m_pluginmanager = CType(value, TORTERIO.PlugInLib.PlugInManager)
            AddHandler m_pluginmanager.ExtensionPointChangedEvent, AddressOf OnExtensionPointChanged
        End Set

    End Property
    Public Property Zeilenhoehe() As Double
        Get
            Return m_zeilenhoehe
        End Get

        Set(ByVal value As Double)
            m_zeilenhoehe = value
        End Set
    End Property


    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        AddHandler TORTERIO.SessionService.SessionValueChanged, AddressOf OnSessionValueChanged

        m_SecPolicy = DRARALIOSecurityProvider.GetInheritedSecPolicy(ucLiegUebersicht_SelviVo.ProvidedName)
        m_SecPolicyBezugsgroesse = DRARALIOSecurityProvider.GetInheritedSecPolicy(ucLiegUebersicht_SelviVo.ProvidedNameBezugsgroesse)
        ' Loaded before AddDocCat at the end of the constructor and before any load, since both
        ' depend on it.
        m_datasource = TORTERIO.XMLStructure.XMLProject.ActiveProject.GetDataSource(My.Settings.DataSource)
        ' Fixed from the policy lookup above for the life of this instance; cmdAddVorlage_Click
        ' checks the policies again when it runs.
        cmdAddVorlage.Enabled = m_SecPolicy.AllowWrite



        ' Only the exact value "SelviVo" switches to the customer-specific layout, logo and
        ' Grunddaten control; the default is "DRARALIO", and other customers get ucMGrunddaten.
        m_Kunde = TORTERIO.PropertyService.Get(Of String)("RKVView.Costumer", "DRARALIO")
        If m_Kunde = "SelviVo" Then
            ' Docked to fill so it takes the size of Panel1 once LoadUsercontrolsLeer adds it
            ' there.
            Dim ucGRD As New ucMGrunddaten_SelviVo
            ucGRD.Dock = DockStyle.Fill
            m_ucGrunddaten = ucGRD
            ' These row indexes are the TableLayoutPanel1 rows LoadUsercontrolsLeer fills for this
            ' customer: 2 Grunddaten, 3 Zustaendigkeiten, 4 the grey separator, 5 Flaechen, 6
            ' Zuweisungen, 7 Flaechen2, 8 Bezugsgroessen.
            Me.TableLayoutPanel1.RowStyles(2).Height = 360
            Me.TableLayoutPanel1.RowStyles(3).Height = 580
            Me.TableLayoutPanel1.RowStyles(4).Height = 10
            Me.TableLayoutPanel1.RowStyles(5).Height = 116
            Me.TableLayoutPanel1.RowStyles(6).Height = 160
            Me.TableLayoutPanel1.RowStyles(7).Height = 80
            Me.TableLayoutPanel1.RowStyles(8).Height = 135
            Me.PictureBox1.Image = My.Resources.logoStadtMeldatia
        Else
            Dim ucGRD As New ucMGrunddaten
            ucGRD.Dock = DockStyle.Fill
            m_ucGrunddaten = ucGRD
        End If
        ' Adding to m_list converts the Object to IAsyncUsercontrol at run time, so both
        ' Grunddaten variants must implement that interface. The resulting order is Grunddaten,
        ' Flaechen, Flaechen2, Zuweisungen, Bezugsgroessen, Zustaendigkeiten.
        m_list.Add(m_ucGrunddaten)
        ' Each data control is created and docked once here; later loads reuse these same
        ' instances after ClearData instead of creating new ones.
        Dim ucFlaechen_ As New ucMFlaechen_SelviVo
        ucFlaechen_.Dock = DockStyle.Fill
        m_list.Add(ucFlaechen_)

        Dim ucFlaechen2_ As New ucMFlaechen2
        ucFlaechen2_.Dock = DockStyle.Fill
        m_list.Add(ucFlaechen2_)

        Dim ucZuweisung_ As New ucMZuweisungen
        ucZuweisung_.Dock = DockStyle.Fill
        m_list.Add(ucZuweisung_)

        Dim ucBezug_ As New ucBezugsgroessen_SelviVo
        ucBezug_.Dock = DockStyle.Fill
        m_list.Add(ucBezug_)

        ' Added for every customer, so in the default layout the worker still loads and presents
        ' it, although LoadUsercontrolsLeer places it in no panel there.
        Dim ucZust_ As New ucZustaendigkeiten_SelviVo
        ucZust_.Dock = DockStyle.Fill
        m_list.Add(ucZust_)

        ' The browser sits in Panel9 from the start; link nodes later clear Panel9 and add it back
        ' around a navigation.
        m_Browser = New CefSharpBrowserWinForms
        Panel9.Controls.Add(m_Browser)
        ' The start page is AppDataPath\Startpage\index.htm; if that file is missing the browser
        ' stays blank until a link node navigates it.
        m_Url = IO.Path.Combine(TORTERIO.PlugInLib.PlugInManager.AppDataPath, "Startpage", "index.htm")
        If (System.IO.File.Exists(m_Url)) Then m_Browser.Navigate(m_Url)

        'Add Kategorie
        DBLayer.AddDocCat(m_datasource)
    End Sub

    Public Sub ucLiegUebersicht_SelviVo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load


    End Sub

    Private Sub LoadDaten()
        Try
            ' Thumbnails, large picture and caption are cleared first, so nothing from the
            ' previous property stays visible while the worker runs.
            FLBilder.Controls.Clear()
            picBosGrossesBild.Image = Nothing
            lbBilderText.Text = ""
            LoadUsercontrolsLeer()
            ' A running load is asked to stop, and this loop polls CancellationPending every 200
            ' ms. Application.DoEvents keeps the UI thread pumping messages meanwhile, so queued
            ' progress reports can still be handled during the wait.
            If BWLoadAsync.IsBusy = True Then
                BWLoadAsync.CancelAsync()
                Do While BWLoadAsync.CancellationPending = True
                    Threading.Thread.Sleep(200)
                    Application.DoEvents()
                Loop
            End If
            ' If the worker is still busy at this point, no new load is started for this
            ' selection.
            If BWLoadAsync.IsBusy <> True Then
                BWLoadAsync.RunWorkerAsync()
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Laden der Daten." & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Places each data control in its panel by exact type name, so a renamed or derived class is
    ''' no longer placed. The mapping depends on m_Kunde. For "SelviVo", Grunddaten goes to
    ''' Panel1 (row 2), Zustaendigkeiten to Panel2 (row 3), Flaechen to Panel3 (row 5), Zuweisungen
    ''' to Panel4 (row 6), Flaechen2 to Panel5 (row 7) and Bezugsgroessen to Panel6 (row 8). The
    ''' other branch uses a different order and places no Zustaendigkeiten control. ClearData runs
    ''' first so the previous property's values are gone before the worker refills them.
    ''' </summary>
    Private Sub LoadUsercontrolsLeer()
        Try
            If m_Kunde = "SelviVo" Then
                For Each controll As IAsyncUsercontrol In m_list
                    controll.ClearData()
                    If controll.GetType().Name = "ucMGrunddaten_SelviVo" Then
                        If controll Is Nothing Then controll = New ucMGrunddaten_SelviVo
                        ' CType to Control throws if an entry is not a Control; the Catch below
                        ' then logs it and the remaining entries stay unplaced.
                        Panel1.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMFlaechen_SelviVo" Then
                        If controll Is Nothing Then controll = New ucMFlaechen
                        Panel3.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMZuweisungen" Then
                        If controll Is Nothing Then controll = New ucMZuweisungen
                        Panel4.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMFlaechen2" Then
                        If controll Is Nothing Then controll = New ucMFlaechen2
                        Panel5.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucBezugsgroessen_SelviVo" Then
                        If controll Is Nothing Then controll = New ucBezugsgroessen_SelviVo
                        Panel6.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucZustaendigkeiten_SelviVo" Then
                        If controll Is Nothing Then controll = New ucZustaendigkeiten_SelviVo
                        Panel2.Controls.Add(CType(controll, Control))
                    End If
                Next
            Else
                ' Default layout: Grunddaten to Panel1, Bezugsgroessen to Panel2, Flaechen to
                ' Panel3, Flaechen2 to Panel4 and Zuweisungen to Panel5; the Zustaendigkeiten
                ' entry matches no branch.
                For Each controll As IAsyncUsercontrol In m_list
                    controll.ClearData()
                    If controll.GetType().Name = "ucMGrunddaten" Then
                        If controll Is Nothing Then controll = New ucMGrunddaten
                        Panel1.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucBezugsgroessen_SelviVo" Then
                        If controll Is Nothing Then controll = New ucBezugsgroessen_SelviVo
                        Panel2.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMFlaechen_SelviVo" Then
                        If controll Is Nothing Then controll = New ucMFlaechen_SelviVo
                        Panel3.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMFlaechen2" Then
                        If controll Is Nothing Then controll = New ucMFlaechen2
                        Panel4.Controls.Add(CType(controll, Control))
                    ElseIf controll.GetType().Name = "ucMZuweisungen" Then
                        If controll Is Nothing Then controll = New ucMZuweisungen
                        Panel5.Controls.Add(CType(controll, Control))
                    End If
                Next
            End If

        Catch ex As Exception
            ' Errors are logged under ucLiegUebersicht's type, not this class's.
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Usercontrolls(leer)", ex)
        End Try

    End Sub

    Private Sub BWLoadAsync_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWLoadAsync.DoWork
        Try
            ' Reported before any control, so lbUmbau is updated first for the new property.
            LoadDatenUmbau()
            For Each controll As IAsyncUsercontrol In m_list
                ' LoadDataAsync runs on the worker thread with the current m_LiegID. Reporting the
                ' control itself lets ProgressChanged call its PresentData on the UI thread.
                controll.LoadDataAsync(m_datasource, m_LiegID, Pluginmanager)
                BWLoadAsync.ReportProgress(0, controll)
                ' Cancellation is only checked between controls. A cancelled run returns before
                ' LoadBilder, so it sends no picture report.
                If BWLoadAsync.CancellationPending Then
                    e.Cancel = True
                    Return

                End If
            Next
            ' Reached only when every control was loaded without cancellation and without an
            ' exception.
            LoadBilder()

        Catch ex As Exception
            ' An exception from one control ends the loop: later controls are neither loaded nor
            ' presented, and LoadBilder is skipped.
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Asynchronen laden", ex)
        End Try


        'Here you collect the data to display. You should not access the UI in this function.
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for every ReportProgress call of the worker, and the UserState decides
    ''' the action. A cDatenLoad sets the conversion warning. A data control triggers PresentData on
    ''' the list entry of that type. A List(Of PictureBox) replaces the thumbnails and shows the
    ''' first as the large picture, and a Label means the property has no pictures.
    ''' </summary>
    Private Sub BWLoadAsync_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BWLoadAsync.ProgressChanged
        ' cDatenLoad is matched by its full type name, so moving it out of namespace GarlaRen
        ' sends its reports into the Else branch, where no case handles it.
        If e.UserState.GetType().FullName = "GarlaRen.cDatenLoad" Then
            Dim umbau As cDatenLoad = CType(e.UserState, cDatenLoad)
            lbUmbau.Visible = umbau.isVisible
            lbUmbau.Text = umbau.DatenumbauText
        Else
            'Here you display data / update UI controls. You can access the UI.
            If TypeOf e.UserState Is ucMGrunddaten Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucMGrunddaten" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is ucMGrunddaten_SelviVo Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucMGrunddaten_SelviVo" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is ucMFlaechen_SelviVo Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucMFlaechen_SelviVo" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is ucMFlaechen2 Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucMFlaechen2" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is ucMZuweisungen Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucMZuweisungen" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is ucBezugsgroessen_SelviVo Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucBezugsgroessen_SelviVo" Then
                        controll.PresentData()
                    End If
                Next


            ElseIf TypeOf e.UserState Is ucZustaendigkeiten_SelviVo Then
                For Each controll As IAsyncUsercontrol In m_list
                    'here get the type of the Controll
                    If controll.GetType().Name = "ucZustaendigkeiten_SelviVo" Then
                        controll.PresentData()
                    End If
                Next
            ElseIf TypeOf e.UserState Is List(Of PictureBox) Then
                ' m_zeilenhoehe was set by LoadBilder on the worker before it reported this list.
                Me.TableLayoutPanel1.RowStyles(0).Height = CSng(m_zeilenhoehe)
                Dim lstPb As List(Of PictureBox) = CType(e.UserState, List(Of PictureBox))
                ' Replaces any thumbnails already shown with the ones from this report.
                FLBilder.Controls.Clear()
                For Each PB As PictureBox In lstPb
                    FLBilder.Controls.Add(PB)
                Next
                'take the first picture as largest Picture
                If lstPb.Count > 0 Then
                    ' Tag is the List(Of Object) built in LoadBilder: index 0 is the
                    ' 220-pixel-high image and index 2 the file path used by the double-click
                    ' handler. The caption at index 1 is not set here; the first thumbnail's Paint
                    ' handler sets it.
                    picBosGrossesBild.Image = lstPb(0).Tag(0)
                    picBosGrossesBild.Tag = lstPb(0).Tag(2)
                End If
            ElseIf TypeOf e.UserState Is System.Windows.Forms.Label Then
                FLBilder.Controls.Clear()
                Me.TableLayoutPanel1.RowStyles(0).Height = CSng(m_zeilenhoehe)
                Dim lbl0 As New System.Windows.Forms.Label
                lbl0.Text = "Zurzeit sind keine Bilder zugewiesen"
                lbl0.Width = 250
                FLBilder.Controls.Add(lbl0)
            End If
        End If
    End Sub

    Private Sub BWLoadAsync_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWLoadAsync.RunWorkerCompleted

    End Sub

    Private Sub LoadDatenUmbau()
        Try
            ' Sent in both cases, so a warning left from the previous property is hidden when the
            ' new one is not being rebuilt.
            Dim datenumbau As New cDatenLoad
            ' If GetObjektUmbau or the report throws, the empty Catch below swallows it, no report
            ' is sent and lbUmbau keeps its state from the previous property.
            Dim umbau As Boolean = DBLayer.GetObjektUmbau(m_datasource, m_LiegID)
            If umbau Then
                datenumbau.isVisible = True
                datenumbau.DatenumbauText = "!! Achtung !! - Liegenschaft derzeit in Umbau. Die Bestandsplanaktualisierung wurde noch nicht durchgeführt."
            Else
                datenumbau.isVisible = False
                datenumbau.DatenumbauText = ""
            End If
            BWLoadAsync.ReportProgress(0, datenumbau)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. It queries the property's documents in the overview category
    ''' ordered by az, turns each readable image into a 50-pixel-high thumbnail and reports either
    ''' that list or a Label placeholder. Each thumbnail's Tag holds the 220-pixel image, the
    ''' Bezeichnung and the file path in that order, and LoadGrossesBild, DrawText and
    ''' ProgressChanged read them by index.
    ''' </summary>
    Private Sub LoadBilder()
        Try
            Dim lstPB As New List(Of PictureBox)
            Dim strSQL As String = "select ixdoc.*,ext.bezeichnung from ixdoc" & ControlChars.CrLf
            strSQL = strSQL & "inner Join t_doc_ext ext on ext.docid=ixdoc.id  " & ControlChars.CrLf
            ' Single quotes in the id are doubled so the value stays inside the SQL string
            ' literal.
            strSQL = strSQL & "where rkvid ='" & Replace(m_LiegID, "'", "''") & "'" & ControlChars.CrLf
            strSQL = strSQL & "and ext.CategoryID in (select CategoryID from T_DOC_CAT where ProvidedName= 'LiegenschaftUebersicht')" & ControlChars.CrLf
            ' The az order decides which picture becomes the first thumbnail, the initial large
            ' picture and the caption source.
            strSQL = strSQL & "order by ext.az"


            Dim dt As DataTable = m_datasource.RunQuery(strSQL)


            If dt.Rows.Count > 0 Then
                Dim counter As Integer = 0
                For Each row As DataRow In dt.Rows
                    Dim doc As Document = DocumentHelper.LoadDocument(CInt(row("id")), m_datasource)
                    ' A document held in the database is written to a temp file named with a new
                    ' GUID and the document's extension, so the resizer and the shell can open it
                    ' by path.
                    If doc.Data IsNot Nothing Then
                        Dim filepath As String = TORTERIO.Utilites.Info.TempFolder
                        filepath = System.IO.Path.Combine(filepath, Guid.NewGuid.ToString & System.IO.Path.GetExtension(doc.DestFile))
                        doc.Save(filepath)
                        Dim pic As New PictureBox
                        ' A row whose file does not exist produces no thumbnail and is skipped.
                        If System.IO.File.Exists(filepath) Then
                            ' Two bitmaps are made per file, 50 pixels high for the strip and 220
                            ' for the large view. The PictureBox is 10 pixels larger than the
                            ' thumbnail in each direction.
                            pic.Image = PicResizeByHeight(filepath, 50)
                            pic.Height = pic.Image.Height + 10
                            pic.Width = pic.Image.Width + 10
                            ToolTip1.SetToolTip(pic, row("bezeichnung"))
                            Dim l As New List(Of Object)
                            l.Add(PicResizeByHeight(filepath, 220))
                            l.Add(row("bezeichnung").ToString)
                            l.Add(filepath)
                            pic.Tag = l
                            ' Only the first thumbnail gets the Paint handler. Every repaint of it
                            ' sets the caption to its Bezeichnung, including after another
                            ' thumbnail was clicked.
                            If counter = 0 Then
                                AddHandler pic.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf DrawText)
                            End If

                            AddHandler pic.Click, AddressOf LoadGrossesBild 'den event anfügen, dass beim Click auf das kleine pictrox das große geladen wird
                            lstPB.Add(pic)
                        End If
                    Else
                        Dim pic As New PictureBox
                        ' A document without stored data is read in place from the path, name and
                        ' ext columns, without a temp copy.
                        Dim filepath As String = System.IO.Path.Combine(row("path").ToString, row("name").ToString & "." & row("ext"))
                        If System.IO.File.Exists(filepath) Then
                            pic.Image = PicResizeByHeight(filepath, 50)
                            pic.Height = pic.Image.Height + 10
                            pic.Width = pic.Image.Width + 10
                            ToolTip1.SetToolTip(pic, row("bezeichnung"))
                            Dim l As New List(Of Object)
                            l.Add(PicResizeByHeight(filepath, 220))
                            l.Add(row("bezeichnung").ToString)
                            l.Add(filepath)
                            pic.Tag = l

                            If counter = 0 Then
                                AddHandler pic.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf DrawText)
                            End If

                            AddHandler pic.Click, AddressOf LoadGrossesBild 'den event anfügen, dass beim Click auf das kleine pictrox das große geladen wird
                            lstPB.Add(pic)
                        End If
                    End If
                    ' The counter is the number of thumbnails so far, so rows whose file is missing
                    ' do not keep the first existing picture from getting the caption.
                    counter = lstPB.Count
                Next
                ' If every row's file was missing, the list is empty; the list branch still runs,
                ' shows no thumbnails and leaves the large picture empty.
                Me.m_zeilenhoehe = 250
                BWLoadAsync.ReportProgress(0, lstPB)
            Else
                'linken teil ausblenden, wenn keine bilder zugewiesen
                Dim lbl0 As New System.Windows.Forms.Label
                Me.m_zeilenhoehe = 160
                BWLoadAsync.ReportProgress(0, lbl0)
            End If
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Bilder", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Scales an image file to NewHeight and keeps the aspect ratio. Example: a file 1000 wide and
    ''' 750 high at NewHeight 50 gives 50 / 750 * 1000 = 66.67, which CInt rounds to 67, so the
    ''' result is 67 x 50. The first Bitmap only supplies the size and is disposed before the file
    ''' is reopened. It returns Nothing after logging when the file cannot be read as an image.
    ''' </summary>
    Public Function PicResizeByHeight(ByVal SourceImage As String, ByVal NewHeight As Integer) As System.Drawing.Bitmap
        Dim bmp1 As Bitmap
        Dim picNewWidth As Integer
        Dim pic1 As Bitmap
        Try
            pic1 = New Bitmap(SourceImage)

            ' CDec turns the Double ratio into Decimal, and CInt rounds the product half to even.
            picNewWidth = CInt(CDec(NewHeight / pic1.Height) * pic1.Width)
            pic1.Dispose()

            ' Using releases the source image; the resized bitmap built from it is a separate
            ' image that belongs to the caller.
            Using source As Image = Image.FromFile(SourceImage)
                bmp1 = New Bitmap(source, picNewWidth, NewHeight)
            End Using
            Return bmp1
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Ändern der Bildgröße." & ex.Message, ex)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Click handler on every thumbnail: it shows that thumbnail's 220-pixel image and caption and
    ''' stores its path in picBosGrossesBild.Tag for the double-click.
    ''' </summary>
    Private Sub LoadGrossesBild(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim pic As PictureBox = CType(sender, PictureBox)
            picBosGrossesBild.Image = pic.Tag(0)
            lbBilderText.Text = pic.Tag(1)
            picBosGrossesBild.Tag = pic.Tag(2)
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Laden des Grossen Bildes " & vbNewLine & ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Paint handler of the first thumbnail; its EventArgs parameter is accepted as a
    ''' PaintEventHandler through VB's relaxed delegate conversion.
    ''' </summary>
    Private Sub DrawText(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim pic As PictureBox = CType(sender, PictureBox)
            lbBilderText.Text = pic.Tag(1)
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), " " & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to tree selections published through the session service. e.NewValue is used late
    ''' bound (ImageKey, RKVId, pid, Parent), so these members are resolved at run time and a value
    ''' without them throws.
    ''' </summary>
    Private Sub OnSessionValueChanged(ByVal sender As Object, ByVal e As TORTERIO.SessionValueChangedEventArgs)
        Select Case e.Key
            ' Double-click: property nodes ("lieg") load and show the overview; "gesch" and
            ' "ansicht" nodes and any value that is not a cFMSTreeNode show the host's graphic;
            ' any other ImageKey does nothing.
            Case "FMSTree_DoubleClickedNode"
                If Not e.NewValue Is Nothing AndAlso e.NewValue.GetType().Name = "cFMSTreeNode" Then
                    If e.NewValue.ImageKey = "lieg" Then
                        ' m_Startplan is cleared before loading, so later extension point changes
                        ' may switch the host to the plan view.
                        m_LiegID = e.NewValue.RKVId
                        m_Startplan = False
                        LoadDaten()
                        PlanAnzeigen()
                    ElseIf e.NewValue.ImageKey = "gesch" Then
                        GrafikAnzeigen()
                    ElseIf e.NewValue.ImageKey = "ansicht" Then
                        GrafikAnzeigen()
                    End If
                Else
                    GrafikAnzeigen()
                End If
            ' A selected property node behaves like a double-click. Other cFMSTreeNodes with pid 0
            ' show the overview pane switched to the start page, link nodes navigate the browser,
            ' and any other value shows the graphic.
            Case "FMSTree_SelectedNode"
                If Not e.NewValue Is Nothing AndAlso e.NewValue.GetType().Name = "cFMSTreeNode" Then
                    'handle beim selektieren der liegenschaft
                    If e.NewValue.ImageKey = "lieg" Then
                        m_LiegID = e.NewValue.RKVId
                        m_Startplan = False
                        LoadDaten()
                        PlanAnzeigen()

                    ElseIf e.NewValue.pid = 0 Then

                        ' PlanAnzeigen puts SplitMain into the host window; then Panel1 with the
                        ' overview is collapsed and Panel2 with the browser is shown.
                        PlanAnzeigen()
                        SplitMain.Panel1Collapsed = True
                        SplitMain.Panel2Collapsed = False
                        If (System.IO.File.Exists(m_Url)) Then m_Browser.Navigate(m_Url)
                    End If
                ElseIf Not e.NewValue Is Nothing AndAlso e.NewValue.GetType().Name = "cFMSTreeLinkNode" Then
                    PlanAnzeigen()
                    SplitMain.Panel1Collapsed = True
                    SplitMain.Panel2Collapsed = False
                    ' The link node's Expression is a template whose placeholders are filled from
                    ' the parent's FLOORID or from the node's RKVId.
                    Dim LinkNode As TORTERIO.BLL.FmsTreeNodes.cFMSTreeLinkNode = CType(e.NewValue, TORTERIO.BLL.FmsTreeNodes.cFMSTreeLinkNode)
                    Dim StrExpression As String = LinkNode.Expression
                    Dim GroupID As String = ""
                    Dim LiefCode As String = ""
                    Dim ObjectID As String = ""
                    Dim Lieg4stellen As String = ""
                    Dim Obj1stelle As String = ""
                    ' For ClassId 30 with a cFMSTreeNode parent only GroupID is set, from FLOORID
                    ' padded to two digits, so "5" becomes "05"; LiefCode and ObjectID stay empty.
                    If LinkNode.ClassId = 30 AndAlso e.NewValue.Parent IsNot Nothing AndAlso TypeOf (e.NewValue.Parent) Is TORTERIO.BLL.FmsTreeNodes.cFMSTreeNode Then
                        GroupID = Strings.Right("00" & CType(e.NewValue.Parent, TORTERIO.BLL.FmsTreeNodes.cFMSTreeNode).Values.Item("FLOORID").ToString, 2)
                    ElseIf LinkNode.RKVId.Length >= 6 Then
                        LiefCode = Strings.Left(LinkNode.RKVId, 6)
                        GroupID = LinkNode.RKVId.Substring(2, 2)
                        If LinkNode.RKVId.Length >= 10 Then ObjectID = LinkNode.RKVId.Substring(7, 3)
                    End If

                    If (LiefCode <> String.Empty) Then
                        Lieg4stellen = Strings.Right(LiefCode, 4)
                    End If
                    If (ObjectID <> String.Empty) Then
                        Obj1stelle = Strings.Right(ObjectID, 1)
                    End If
                    Dim strUrl As String = ""
                    ' Replace is case-sensitive, so placeholders must be lower case in the
                    ' template, and empty parts remove their placeholders. Quotes and "Verweis:"
                    ' are always stripped; spaces are stripped only when the PDF-in-graphic-window
                    ' setting is off.
                    If TORTERIO.PropertyService.Get(Of Boolean)("RKVView.FMSTree.OpenPDFImGrafikfenster", False) Then
                        strUrl = StrExpression.Replace("Verweis:", "").Replace("'", "").Replace("groupid", GroupID) _
                       .Replace("liegid", LiefCode).Replace("objid", ObjectID).Replace("lieg4stellen", Lieg4stellen) _
                       .Replace("obj1stelle", Obj1stelle)
                    Else
                        strUrl = StrExpression.Replace("Verweis:", "").Replace("'", "").Replace(" ", "").Replace("groupid", GroupID) _
                       .Replace("liegid", LiefCode).Replace("objid", ObjectID).Replace("lieg4stellen", Lieg4stellen) _
                       .Replace("obj1stelle", Obj1stelle)
                    End If
                    ' The browser is removed from Panel9 and added back around the navigation,
                    ' then docked to fill.
                    If strUrl <> String.Empty Then
                        SplitMain.Panel1Collapsed = True
                        Panel9.Controls.Clear()
                        m_Browser.Navigate(strUrl)
                        Panel9.Controls.Add(m_Browser)
                        m_Browser.Dock = DockStyle.Fill
                    End If
                Else
                    GrafikAnzeigen()
                End If
            ' CStr(False) is the text "False", so this case runs for a session key with that
            ' literal text; it shows the start page pane only when the start page file exists.
            Case CStr(False)
                If (System.IO.File.Exists(m_Url)) Then
                    PlanAnzeigen()
                    SplitMain.Panel1Collapsed = True
                    SplitMain.Panel2Collapsed = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Stores the host window and tool container as the plugin manager announces them. Once both
    ''' are known it shows the plan view only if panMain is not yet in the host window, a property
    ''' has been selected and the change is not for "RKVView.ViewerContextMenu".
    ''' </summary>
    Private Sub OnExtensionPointChanged(ByVal sender As Object, ByVal e As TORTERIO.PlugInLib.ExtensionPointChangedEventArgs)
        Select Case e.Name
            Case TORTERIO.PlugInLib.Infrastructure.ExtensionPoints.RKVView_ViewerDoc_MainWindow

                Me.m_ViewerDocWindow = CType(e.ExtensionPoint, Form)

            Case TORTERIO.PlugInLib.Infrastructure.ExtensionPoints.RKVView_ViewerDoc_ToolContainer
                'store the viewerdoc menu and toolcontainer
                Me.m_ViewerDocControl = CType(e.ExtensionPoint, Control)
        End Select

        If Not (Me.m_ViewerDocWindow Is Nothing Or Me.m_ViewerDocControl Is Nothing) Then
            If Not Me.m_ViewerDocWindow.Controls.Contains(panMain) Then
                If Not m_Startplan Then
                    If e.Name <> "RKVView.ViewerContextMenu" Then

                        PlanAnzeigen()
                    End If
                End If
            End If

        End If
    End Sub

#Region "MenuEvents"
    ''' <summary>
    ''' Opens the document dialog for the selected property in the DOC_CAT category. Writing is
    ''' allowed if either the project-dependent policy for this property or the general policy
    ''' allows it. The document server settings come from PropertyService with fallbacks, and the
    ''' form is disposed once the modal dialog closes.
    ''' </summary>
    Private Sub cmdAddVorlage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddVorlage.Click
        Try
            Dim docSec As DRARALIOSecurityPolicy = DRARALIOSecurityProvider.GetInheritedSecPolicyProjectDependend(ProvidedName, m_LiegID)
            Dim secPolicyFCl As DRARALIOSecurityPolicy = DRARALIOSecurityProvider.GetInheritedSecPolicy(ProvidedName)

            Dim d As New TORTERIO.BLL.DRARALIO.FDoc(m_datasource, m_pluginmanager, DBLayer.DOC_CAT, DBLayer.DOC_WID_ITEM, m_LiegID, docSec.AllowWrite Or secPolicyFCl.AllowWrite)
            d.DocServerPath = TORTERIO.PropertyService.Get(Of String)("RKVView.Documents.DocServerPath", "L:\RKVView_Dokumente")
            d.DocServerVerifyPath = TORTERIO.PropertyService.Get(Of String)("RKVView.Documents.DocServerVerifyPath", "L:\RKVView_Dokumente\Verify")
            d.DocServerTimeOut = TORTERIO.PropertyService.Get(Of Integer)("RKVView.Documents.Timeout", 120)
            d.DocServerUse = TORTERIO.PropertyService.Get(Of Boolean)("RKVView.Documents.UseDocServer", True)

            d.ShowDialog()
            d.Dispose()
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler bei den Dokumenten", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Both graphic buttons share this handler and bring back the host's tool container.
    ''' </summary>
    Private Sub cmdGrafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrafik.Click, cmdgrafik2.Click
        GrafikAnzeigen()
    End Sub


#End Region

#Region "Help-Sub"
    ''' <summary>
    ''' Shows the overview inside the host window and hides the tool container; both host references
    ''' must be set before this runs.
    ''' </summary>
    Private Sub PlanAnzeigen()
        SplitMain.Panel1Collapsed = False
        SplitMain.Panel2Collapsed = True
        m_ViewerDocControl.Visible = False
        ' Adding SplitMain to the host window's Controls takes it out of any container it was in
        ' before.
        m_ViewerDocWindow.Controls.Add(SplitMain)
        panMain.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Brings the host's tool container back, filling its parent; SplitMain stays wherever
    ''' PlanAnzeigen put it.
    ''' </summary>
    Private Sub GrafikAnzeigen()
        m_ViewerDocControl.Visible = True
        m_ViewerDocControl.Dock = DockStyle.Fill
    End Sub

    Private Sub cmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        ' Opens the report menu 10 pixels right and below the button's top-left corner.
        Me.cmsReport.Show(CType(sender, Control), 10, 10)
    End Sub
    ''' <summary>
    ''' Handler for FReports.UpdateReportDataSetEvent, subscribed by every report menu item below.
    ''' The branch is chosen by ReportName and then by DataSetName, so renaming a report or a
    ''' dataset stops its changes. Reports that match no branch, such as
    ''' "Flächenbericht_SelviVo" and "LiegenschaftsberichtSelviVo", get no changes here.
    ''' </summary>
    Private Sub UpdateReportDataset(ByVal sender As Object, ByVal e As TORTERIO.BLL.DRARALIO.UpdateReportDataSetEventArgs)
        Try
            'Hier wird bevor der XML Bericht aufgerufen wird, noch geschaut ob ein Funktionsbericht aufgerufen wird
            'es muss aber auch der RKVView-Bericht zur Verfügung stehen
            If e.ReportName.Contains("Liegenschaftsdatenblatt") Then

                ' Every Liegenschaftsdatenblatt dataset gets a copy, so the report receives that
                ' copy even when no dataset branch below matches.
                e.UpdatedData = e.Data.Copy
                If e.DataSetName = "FM_LIEG_T_LIEG_Liegblatt1_Grundinfo" Then
                    ' logo0 and logo1 are added to this dataset's copy but are not filled in this
                    ' branch.
                    e.UpdatedData.Columns.Add("logo0", GetType(String))
                    e.UpdatedData.Columns.Add("logo1", GetType(String))

                    Dim dt As DataTable = e.UpdatedData
                    Dim strIdentBetr As String = ""
                    Dim strIdentBrand As String = ""

                    Dim lstBrand_beaufPNR As New List(Of String)
                    Dim lstcafm_betrPNR As New List(Of String)

                    ' Distinct cafm_betr and brand_beauf values are concatenated as they are, with
                    ' no separator added; the split below cuts this string at ';'.
                    For Each row As DataRow In dt.Rows


                        ' Wo wird die Liegenschaft Betrieben
                        If Not IsDBNull(row("cafm_betr")) Then
                            If Not lstcafm_betrPNR.Contains(CType(row("cafm_betr"), String)) Then
                                strIdentBetr = strIdentBetr & row("cafm_betr")
                                lstcafm_betrPNR.Add(CType(row("cafm_betr"), String))
                            End If
                        End If

                        ' wer ist für den Brandschutz zuständig
                        If Not IsDBNull(row("brand_beauf")) Then
                            If Not lstBrand_beaufPNR.Contains(CType(row("brand_beauf"), String)) Then
                                strIdentBrand = strIdentBrand & row("brand_beauf")
                            End If

                            lstBrand_beaufPNR.Add(CType(row("brand_beauf"), String))
                        End If
                    Next

                    ' Ändere die PNRs zu namen in der Tabelle
                    Dim arrPNR = strIdentBetr.Split(";"c)
                    Dim strIdenBtrPNR As String = ""
                    For i As Integer = 0 To arrPNR.Length - 2
                        strIdenBtrPNR = strIdenBtrPNR & TORTERIO.BLL.FMCommon.GetIdentFromPNR(m_datasource, arrPNR(i)) & ","
                    Next
                    ' Ändere die PNRs zu namen in der Tabelle
                    Dim arrBrandPNR = strIdentBrand.Split(";"c)
                    Dim strIdenBrandPNR As String = ""
                    For i As Integer = 0 To arrBrandPNR.Length - 2
                        strIdenBrandPNR = strIdenBrandPNR & TORTERIO.BLL.FMCommon.GetIdentFromPNR(m_datasource, arrBrandPNR(i)) & ","
                    Next
                    ' Every row gets the same combined text, so each row shows the operators and
                    ' fire-safety contacts gathered from the whole dataset.
                    For Each row As DataRow In dt.Rows
                        row("cafm_betr") = strIdenBtrPNR.TrimEnd(","c)
                        row("brand_beauf") = strIdenBrandPNR.TrimEnd(","c)
                    Next

                ElseIf e.DataSetName = "LiegDatenMeldatia" Then
                    Dim dt As DataTable = e.UpdatedData
                    For Each row As DataRow In dt.Rows
                        Dim strDoc As String = "select doc.* from ixdoc  doc" & ControlChars.CrLf
                        strDoc = strDoc & "inner join t_doc_ext ext" & " on ext.DocID = doc.id" + " where rkvid='" & row("liegid").ToString.Replace("'", "''") & "' and ID in (select DocID from T_DOC_EXT where CategoryID=" & DBLayer.DOC_CAT & ")" & ControlChars.CrLf
                        strDoc = strDoc + "order by ext.az"

                        Dim dtdoc As DataTable = m_datasource.RunQuery(strDoc)

                        If dtdoc.Rows.Count > 0 Then
                            Dim doc As Document = DocumentHelper.LoadDocument(CInt(dtdoc.Rows(0).Item("id")), m_datasource)
                            If doc.Data IsNot Nothing Then
                                Dim TmpFile As String = TORTERIO.Utilites.Info.TempFolder
                                TmpFile = System.IO.Path.Combine(TmpFile, Guid.NewGuid.ToString & System.IO.Path.GetExtension(doc.DestFile))
                                doc.Save(TmpFile)
                                row("logo0") = "file:///" + TmpFile
                            Else
                                ' Without stored data the URI points to the file built from path,
                                ' label and ext.
                                row("logo0") = "file:///" & dtdoc.Rows(0).Item("path") & "\" & dtdoc.Rows(0).Item("label") & "." & dtdoc.Rows(0).Item("ext")
                            End If
                        End If

                    Next
                ElseIf e.DataSetName = "FM_LIEG_T_Meldatia_Grundstueckdaten" Then
                    Dim dt As DataTable = e.UpdatedData
                    If dt.Rows.Count > 0 Then
                        ' The rows are collapsed into one: the first row receives the merged
                        ' values and is imported into an empty clone, which replaces UpdatedData.
                        ' An empty table is left as it is.
                        Dim dtB As DataTable = dt.Clone
                        Dim sum As Double = 0.0
                        Dim strEZ As String = ""
                        Dim strGST As String = ""
                        Dim row As DataRow = dt.Rows(0)
                        For Each r As DataRow In dt.Rows
                            ' Deduplication by text: with strGST "12; 34; " the test string is ";
                            ' 12; 34; ", which contains "; 34;", so 34 is not added again. Both
                            ' lists keep their trailing "; ".
                            If Not ("; " & strGST).Contains("; " & r("GSTNR") & ";") Then strGST = strGST & r("GSTNR") & "; "
                            If Not ("; " & strEZ).Contains("; " & r("EZNR") & ";") Then strEZ = strEZ & r("EZNR") & "; "
                            sum = sum + r("SumFLAECHE")
                        Next
                        row("EZNR") = strEZ
                        row("GSTNR") = strGST
                        ' CInt rounds half to even, so 1234.5 becomes 1234; GFZBestand below uses
                        ' the unrounded sum.
                        row("SUMFLAECHE") = CInt(sum)
                        If row("gfz").ToString = String.Empty Then row("gfz") = 0
                        Dim dtFL As DataTable = New DataTable

                        Dim dblNetto As Double = TORTERIO.BLL.FMCommon.GetNettoFlaeche(m_datasource, dt.Rows(0).Item("liegid"), dtFL, False)

                        ' GFZBestand is net area divided by summed plot area, e.g. 600 / 1200 =
                        ' 0.5. With a sum of 0 the Double division gives Infinity or NaN rather
                        ' than throwing.
                        row("GFZBestand") = dblNetto / sum
                        dtB.ImportRow(row)
                        e.UpdatedData = dtB
                    End If

                ElseIf e.DataSetName = "FM_LIEG_T_Meldatia_Zustaendigkeit" Then

                    ' Each person column is resolved to names, and a DBNull source leaves its
                    ' target column unchanged. medTechn fills IdentElektro.
                    Dim dtCopy As DataTable = e.UpdatedData
                    For Each row As DataRow In dtCopy.Rows
                        If Not IsDBNull(row("MANAGEMENT_INT")) Then
                            row("IdentObjektIntern") = TORTERIO.BLL.FMCommon.GetFNamVnamFromPNRs(m_datasource, row("MANAGEMENT_INT").ToString)
                        End If
                        If Not IsDBNull(row("BETREUUNG_EXT")) Then
                            row("IdentObjektExtern") = TORTERIO.BLL.FMCommon.GetFNamVnamFromPNRs(m_datasource, row("BETREUUNG_EXT").ToString)
                        End If
                        If Not IsDBNull(row("BETR_HOCHBAU")) Then
                            row("IdentHochbau") = TORTERIO.BLL.FMCommon.GetFNamVnamFromPNRs(m_datasource, row("BETR_HOCHBAU").ToString)
                        End If
                        If Not IsDBNull(row("medTechn")) Then
                            row("IdentElektro") = TORTERIO.BLL.FMCommon.GetFNamVnamFromPNRs(m_datasource, row("medTechn").ToString)
                        End If
                        If Not IsDBNull(row("BETR_HAUSTECH")) Then
                            row("IdentHKLS") = TORTERIO.BLL.FMCommon.GetFNamVnamFromPNRs(m_datasource, row("BETR_HAUSTECH").ToString)
                        End If

                    Next row
                ElseIf e.DataSetName = "FM_LIEG_T_Meldatia_NGFBGF" Then
                    Dim dtB As DataTable = e.UpdatedData
                    ' Only the first row is updated; an empty table makes Rows(0) throw, and the
                    ' error is shown by the Catch at the end.
                    Dim dataR As DataRow = dtB.Rows(0)
                    Dim Liegid As String = dataR("liegid")
                    Dim dt As New DataTable

                    ' GetNettoFlaeche is called twice with the same id, True giving NGF and False
                    ' giving NRF. FormatNumber writes two-decimal text in the current culture.
                    Dim dblNetto As Double = TORTERIO.BLL.FMCommon.GetNettoFlaeche(m_datasource, Liegid, dt, True)
                    dataR("NGF") = FormatNumber(dblNetto, 2)
                    dblNetto = TORTERIO.BLL.FMCommon.GetNettoFlaeche(m_datasource, Liegid, dt, False)
                    dataR("NRF") = FormatNumber(dblNetto, 2)
                    Dim dt2 As New DataTable
                    Dim dblBrutto As Double = TORTERIO.BLL.FMCommon.GetBruttoFlaeche(m_datasource, Liegid, dt2)
                    dataR("bgf") = FormatNumber(dblBrutto, 2)

                ElseIf e.DataSetName = "Meldatia_ZustGebauede" Then

                    ' Pivots to one row per RKVID with one IDENT column per Kategorie. The known
                    ' category columns are then renamed to the field names the report uses; any
                    ' other category keeps its pivoted name.
                    Dim dtCopy As DataTable = TORTERIO.BLL.FMCommon.PivotTable(e.UpdatedData, "RKVID", "Kategorie", "IDENT")
                    For i As Integer = 0 To dtCopy.Columns.Count - 1
                        Select Case dtCopy.Columns(i).ColumnName
                            Case "GE-Ernste-Schäden"
                                dtCopy.Columns(i).ColumnName = "ErnsteSchaeden"
                            Case "GE-Hülle"
                                dtCopy.Columns(i).ColumnName = "Huelle"
                            Case "GE-Innen"
                                dtCopy.Columns(i).ColumnName = "Innen"
                            Case "GE-Wartung"
                                dtCopy.Columns(i).ColumnName = "Wartung"
                            Case "GE-ZV"
                                dtCopy.Columns(i).ColumnName = "ZV"
                            Case "T-Anstrahlkontrolle"
                                dtCopy.Columns(i).ColumnName = "Anstrahlkontrolle"
                            Case "T-Einhausung"
                                dtCopy.Columns(i).ColumnName = "Einhausung"
                            Case "T-Reinigung"
                                dtCopy.Columns(i).ColumnName = "Reinigung"
                            Case "T-Trinkwasserkontrolle"
                                dtCopy.Columns(i).ColumnName = "Trinkwasserkontrolle"
                            Case "T-Umwälzkontrolle"
                                dtCopy.Columns(i).ColumnName = "Umwaelzkontrolle"
                        End Select
                    Next
                    e.UpdatedData = dtCopy
                ElseIf e.DataSetName = "Meldatia_BSW" Then
                    Dim dbt As DataTable = e.UpdatedData
                    ' The columns are added to the copy. Each comma-separated ident item with at
                    ' least three '-' parts adds its first part to splitIdentVirtuelle and its
                    ' third to SplitIdent. Example: "A-B-C,D-E-F" gives "A,D" and "C,F", and an
                    ' item like "A-B" is skipped.
                    dbt.Columns.Add("splitIdentVirtuelle")
                    dbt.Columns.Add("SplitIdent")
                    Dim strIdent As String = ""
                    Dim strIdentVirt = ""
                    For Each row As DataRow In e.UpdatedData.Rows
                        strIdentVirt = ""
                        strIdent = ""
                        Dim arrBSW As String() = row("ident").ToString.Split(","c)
                        For Each strBSW As String In arrBSW


                            If strBSW <> String.Empty Then
                                Dim arrBSWIdent As String() = strBSW.Split("-"c)
                                If arrBSWIdent.Length > 2 Then
                                    strIdentVirt = strIdentVirt & arrBSWIdent(0) & ","
                                    strIdent = strIdent & arrBSWIdent(2) & ","
                                End If
                            End If
                        Next
                        row("splitIdentVirtuelle") = strIdentVirt.TrimEnd(","c)
                        row("splitIdent") = strIdent.TrimEnd(","c)
                    Next
                    e.UpdatedData = dbt
                End If
                'Umstellung des XML-berichtes

            ElseIf e.ReportName.ToLower = "bilderauflistung" Then
                Dim rowIndex As Integer = 0
                ' Each image is redrawn 450 pixels wide with its height scaled by the same factor
                ' (900 x 600 becomes 450 x 300) and stored back in DocData as JPEG bytes.
                e.UpdatedData = e.Data.Copy

                For Each row As DataRow In e.UpdatedData.Rows
                    Dim bmpsource As System.Drawing.Bitmap = TORTERIO.BLL.Documents.DocumentHelper.GetImageFromDatabaseDocument(m_datasource, CInt(row("docid")), "Bitmap")
                    Dim pro As Double = 450 / bmpsource.Size.Width
                    Dim bmpnew As New System.Drawing.Bitmap(bmpsource, New Size(450, bmpsource.Size.Height * pro))
                    bmpsource.Dispose()

                    Dim ms As New System.IO.MemoryStream
                    bmpnew.Save(ms, Imaging.ImageFormat.Jpeg)
                    Dim b(CInt(ms.Length) - 1) As Byte
                    ms.Position = 0
                    ms.Read(b, 0, b.Length)
                    ms.Dispose()
                    row("DocData") = b
                    bmpnew.Dispose()
                Next
                ' The rows are then paired, two per output row. The loop advances i itself, so row
                ' i fills the plain fields, row i+1 the "2" fields, and Next moves past both. If
                ' the left row's az is "00" the step is undone and that row stands alone. Example
                ' with az 00, 01, 02: output rows (00) and (01, 02); a last unpaired row also
                ' stands alone.
                Dim dtnew As DataTable = e.UpdatedData.Clone
                dtnew.Columns.Add("RKV_ID2")
                dtnew.Columns.Add("DocD2")
                dtnew.Columns.Add("Bezeichnung2")
                dtnew.Columns.Add("AZ2")
                dtnew.Columns.Add("DocName2")
                dtnew.Columns.Add("DocData2", GetType(Byte()))
                For i As Integer = 0 To e.UpdatedData.Rows.Count - 1
                    Dim row As DataRow = e.UpdatedData.Rows(i)
                    Dim rownew As DataRow = dtnew.NewRow
                    rownew("rkv_id") = row("rkv_id")
                    rownew("docid") = row("docid")
                    rownew("bezeichnung") = row("bezeichnung")
                    rownew("az") = row("az")
                    rownew("docname") = row("docname")
                    rownew("docdata") = row("docdata")
                    rownew("wirtschaftskoerper") = row("wirtschaftskoerper")
                    i = i + 1

                    If i < e.UpdatedData.Rows.Count Then
                        If row("az") <> "00" Then
                            row = e.UpdatedData.Rows(i)
                            rownew("rkv_id2") = row("rkv_id")
                            rownew("DocD2") = row("docid")
                            rownew("bezeichnung2") = row("bezeichnung")
                            rownew("az2") = row("az")
                            rownew("docname2") = row("docname")
                            rownew("docdata2") = row("docdata")
                            ' wirtschaftskoerper is overwritten with the second row's value, so a
                            ' pair carries the right-hand row's value.
                            rownew("wirtschaftskoerper") = row("wirtschaftskoerper")
                        Else
                            i = i - 1
                        End If
                    End If

                    dtnew.Rows.Add(rownew)
                Next

                e.UpdatedData = dtnew

            ElseIf e.ReportName.ToLower = "liegenschaftsübersicht_selvivo" Then
                'hier muss in der Datatable noch ein Logo eingefügt werden 
                Dim dt As DataTable = e.Data
                ' Adds logo0 to e.Data itself and looks up the logo the same way as for
                ' LiegDatenMeldatia.
                dt.Columns.Add("logo0")
                For Each row As DataRow In dt.Rows
                    Dim strDoc As String = "select doc.* from ixdoc  doc" & ControlChars.CrLf
                    strDoc = strDoc & "inner join t_doc_ext ext" & " on ext.DocID = doc.id" + " where rkvid='" & row("liegid").ToString.Replace("'", "''") & "' and ID in (select DocID from T_DOC_EXT where CategoryID=" & DBLayer.DOC_CAT & ")" & ControlChars.CrLf
                    strDoc = strDoc + "order by ext.az"

                    Dim dtdoc As DataTable = m_datasource.RunQuery(strDoc)

                    If dtdoc.Rows.Count > 0 Then
                        Dim doc As Document = DocumentHelper.LoadDocument(CInt(dtdoc.Rows(0).Item("id")), m_datasource)
                        If doc.Data IsNot Nothing Then
                            Dim TmpFile As String = TORTERIO.Utilites.Info.TempFolder
                            TmpFile = System.IO.Path.Combine(TmpFile, Guid.NewGuid.ToString & System.IO.Path.GetExtension(doc.DestFile))
                            doc.Save(TmpFile)
                            row("logo0") = "file:///" + TmpFile
                        Else
                            row("logo0") = "file:///" & dtdoc.Rows(0).Item("path") & "\" & dtdoc.Rows(0).Item("label") & "." & dtdoc.Rows(0).Item("ext")
                        End If
                    End If
                Next

            ElseIf e.ReportName.ToLower = "brandschutzbegehung" Then

                ' Works on e.Data in place and hands the same table back as UpdatedData.
                Dim dtCopy As DataTable = e.Data
                Dim strPNR As String = ""

                For Each row As DataRow In dtCopy.Rows


                    '' Ändere die PNRs zu namen im Sachbearbeiter----------------
                    If Not IsDBNull(row("BS_BewerterSB")) Then
                        If row("BS_BewerterSB") <> String.Empty Then
                            ' PNRs are left-padded to seven characters, so "1234" becomes
                            ' "0001234"; a value longer than seven keeps only its last seven.
                            strPNR = Strings.Right("000000" & row("BS_BewerterSB"), 7)

                            Dim dtString As DataTable = TORTERIO.BLL.FMPerson.GetPersonByPNR(m_datasource, strPNR)

                            If dtString.Rows.Count > 0 Then
                                row("BS_BewerterSB") = dtString.Rows(0)("ident")
                            Else
                                ' An unknown PNR is replaced by a message that includes the
                                ' original value, so the report still shows it.
                                row("BS_BewerterSB") = "keine Person gefunden (PNR:" & row("BS_BewerterSB") & ")"
                            End If
                        End If

                    End If
                    '' Ändere die PNRs zu namen im Sachbearbeiter----------------

                    '' Ändere die PNRs zu namen in der BFW----------------
                    If Not IsDBNull(row("BS_BewerterBFW")) Then
                        If row("BS_BewerterBFW") <> String.Empty Then
                            strPNR = Strings.Right("000000" & row("BS_BewerterBFW"), 7)

                            Dim dtString As DataTable = TORTERIO.BLL.FMPerson.GetPersonByPNR(m_datasource, strPNR)

                            If dtString.Rows.Count > 0 Then
                                row("BS_BewerterBFW") = dtString.Rows(0)("ident")
                            Else
                                row("BS_BewerterBFW") = "keine Person gefunden (PNR:" & row("BS_BewerterBFW") & ")"
                            End If
                        End If

                    End If
                    '' Ändere die PNRs zu namen in der BFW----------------

                    '' Ändere die PNRs zu namen in die Beanstandungsdurch OM----------------
                    If Not IsDBNull(row("BS_BewerterOM")) Then
                        If row("BS_BewerterOM") <> String.Empty Then
                            strPNR = Strings.Right("000000" & row("BS_BewerterOM"), 7)

                            Dim dtString As DataTable = TORTERIO.BLL.FMPerson.GetPersonByPNR(m_datasource, strPNR)

                            If dtString.Rows.Count > 0 Then
                                row("BS_BewerterOM") = dtString.Rows(0)("ident")
                            Else
                                row("BS_BewerterOM") = "keine Person gefunden (PNR:" & row("BS_BewerterOM") & ")"
                            End If
                        End If

                    End If
                    '' Ändere die PNRs zu namen in die Beanstandungsdurch OM----------------


                    '---------------- Wandle hier das Datum um                    Ticket 2549
                    If Not IsDBNull(row("BS_BewertungSBDate")) Then
                        If row("BS_BewertungSBDate").ToString <> String.Empty Then
                            ' Each of the three date columns is converted with FromX8Date and
                            ' written as a short date string in the current culture, so the column
                            ' must accept strings.
                            row("BS_BewertungSBDate") = TORTERIO.BLL.FMCommon.FromX8Date(row("BS_BewertungSBDate")).ToShortDateString
                        End If
                    End If
                    '---------------- Wandle hier das Datum um
                    '---------------- Wandle hier das Datum um                    Ticket 2549
                    If Not IsDBNull(row("BS_BewertungBFWDate")) Then
                        If row("BS_BewertungBFWDate").ToString <> String.Empty Then
                            row("BS_BewertungBFWDate") = TORTERIO.BLL.FMCommon.FromX8Date(row("BS_BewertungBFWDate")).ToShortDateString
                        End If
                    End If
                    '---------------- Wandle hier das Datum um
                    '---------------- Wandle hier das Datum um                    Ticket 2549
                    If Not IsDBNull(row("BS_BewertungOMDate")) Then
                        If row("BS_BewertungOMDate").ToString <> String.Empty Then
                            row("BS_BewertungOMDate") = TORTERIO.BLL.FMCommon.FromX8Date(row("BS_BewertungOMDate")).ToShortDateString
                        End If
                    End If
                    '---------------- Wandle hier das Datum um
                Next row

                e.UpdatedData = dtCopy
            End If
        Catch ex As Exception
            ' Errors from any branch are shown to the user; e.UpdatedData then holds whatever had
            ' been assigned before the failure.
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim UpdateRportDataset " & vbNewLine & ex.Message, ex)
        End Try
    End Sub


#End Region
    Private Sub bFolder1_Click(sender As Object, e As EventArgs) Handles bFolder1.Click
        Try
            ' The value joins m_LiegID and a folder name with ';' and is set under key
            ' LIEGUERBERSICHT_Select_FMSTree_LiegFolder with this class's full name as source;
            ' bFolder2 and cmdPlan set the same key with other folder names.
            Dim LiegID As String = m_LiegID & ";planarchiv"
            TORTERIO.SessionService.Set(GetType(ucLiegUebersicht_SelviVo).ToString(), "LIEGUERBERSICHT_Select_FMSTree_LiegFolder", LiegID)

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler selectieren des Ordners ... im FmsBaum" & ex.Message, ex)
        End Try
    End Sub
    Private Sub bFolder2_Click(sender As Object, e As EventArgs) Handles bFolder2.Click
        Try
            Dim LiegID As String = m_LiegID & ";BILDERARCHIV"
            TORTERIO.SessionService.Set(GetType(ucLiegUebersicht_SelviVo).ToString(), "LIEGUERBERSICHT_Select_FMSTree_LiegFolder", LiegID)

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler selectieren des Ordners ... im FmsBaum" & ex.Message, ex)
        End Try
    End Sub


    Private Sub picBosGrossesBild_DoubleClick(sender As Object, e As EventArgs) Handles picBosGrossesBild.DoubleClick
        Try
            ' Tag holds the file path of the picture shown large, so Process.Start opens it with
            ' its associated program; with no picture loaded the Tag is Nothing and the error is
            ' shown.
            Process.Start(picBosGrossesBild.Tag)
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler " & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmnuLieguebersicht_Click(sender As Object, e As EventArgs) Handles cmnuLieguebersicht.Click


        Try
            ' The ids array is fixed; the selected property reaches the report through the @ids
            ' parameter, wrapped in single quotes.
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEG", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            ' UpdateReportDataset matches this report through
            ' ReportName.Contains("Liegenschaftsdatenblatt") and then branches by dataset name.
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            reportWindow.SelectedReport = "Liegenschaftsdatenblatt_SelviVo"
            ' Report selection is locked, so only the named report runs in this window.
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Bericht " & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmnuBildReport_Click(sender As Object, e As EventArgs) Handles cmnuBildReport.Click
        Try
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            ' Uses the LIEGUeber report category; UpdateReportDataset matches "Bilderauflistung"
            ' in lower case and rebuilds its image rows in pairs.
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEGUeber", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            reportWindow.SelectedReport = "Bilderauflistung"
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Bericht " & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmdPlan_Click(sender As Object, e As EventArgs) Handles cmdPlan.Click
        Try
            Dim LiegID As String = m_LiegID & ";_PLAN (PDF)"
            TORTERIO.SessionService.Set(GetType(ucLiegUebersicht_SelviVo).ToString(), "LIEGUERBERSICHT_Select_FMSTree_LiegFolder", LiegID)

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler selectieren des Ordners ... im FmsBaum" & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmnuLGUebersicht_Click(sender As Object, e As EventArgs) Handles cmnuLGUebersicht.Click
        Try
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEGUeber", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            ' @TempPfad passes the application data folder to the report's SQL.
            reportWindow.SQLParameters.Add("@TempPfad", TORTERIO.PlugInLib.PlugInManager.AppDataPath)
            ' Matched in UpdateReportDataset case-insensitively as
            ' "liegenschaftsübersicht_selvivo".
            reportWindow.SelectedReport = "Liegenschaftsübersicht_SelviVo"
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()
        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Bericht " & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmnuFlaechenReport_Click(sender As Object, e As EventArgs) Handles cmnuFlaechenReport.Click
        Try
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEGUeberDirekt", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@TempPfad", TORTERIO.PlugInLib.PlugInManager.AppDataPath)
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            reportWindow.SelectedReport = "Flächenbericht_SelviVo"
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Report " & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Private Sub BBSReport_Click(sender As Object, e As EventArgs) Handles BBSReport.Click
        Try
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEGUeberDirekt", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            ' UpdateReportDataset resolves the three assessor PNRs of this report to names and
            ' formats its three assessment dates.
            reportWindow.SelectedReport = "Brandschutzbegehung"
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Report " & vbNewLine & ex.Message, ex)
        End Try
    End Sub

    Private Sub cmnuLiegListe_Click(sender As Object, e As EventArgs) Handles cmnuLiegListe.Click
        Try
            Dim ids() As String = {"000000-000-000"}
            Dim ReportPath As String = TORTERIO.PlugInLib.PlugInManager.ReportsPath
            Dim reportWindow = New TORTERIO.BLL.DRARALIO.FReports(ReportPath, "LIEGDirekt", ids, m_datasource.Connection, "", DRARALIOSecurityProvider.CurrentUser.Name, TORTERIO.BLL.DRARALIO.ReportWindowStyle.Direct, TORTERIO.BLL.DRARALIO.EnumReportAusgabe.NONE)
            AddHandler reportWindow.UpdateReportDataSetEvent, AddressOf UpdateReportDataset
            reportWindow.Filter = TORTERIO.BLL.DRARALIO.FReports.FilterScope.WithDependent
            reportWindow.SQLParameters.Add("@TempPfad", TORTERIO.PlugInLib.PlugInManager.AppDataPath)
            reportWindow.SQLParameters.Add("@ids", "'" & m_LiegID & "'")
            ' Uses the LIEGDirekt report category and the same @TempPfad and @ids parameters as
            ' the area report.
            reportWindow.SelectedReport = "LiegenschaftsberichtSelviVo"
            reportWindow.SelectReportEnabled = False
            reportWindow.Show()
            reportWindow.RunReport()

        Catch ex As Exception
            LogHandler.ShowError(GetType(ucLiegUebersicht), "Fehler beim Report " & vbNewLine & ex.Message, ex)
        End Try
    End Sub
End Class
