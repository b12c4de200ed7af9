Imports System.Reflection
Imports GarlaRen
Imports TORTERIO.PlugInLib
Imports TORTERIO.BLL.DRARALIO
Imports TORTERIO.BLL.FmsTreeNodes
Imports CefSharpBrowserControls

''' <summary>
''' The SelviVo view's extras, on a view built as the host builds it: the six reports through their
''' menu items (with the report window stand-in and example/reports), the pictures, the browser,
''' the folder buttons and the document category.
''' </summary>
Public Class SelviVoTests
    Implements IDisposable

    ''' <summary>
    ''' Every view made through NewView is kept here so Dispose can detach each one's session
    ''' handler.
    ''' </summary>
    Private ReadOnly m_Views As New List(Of ucLiegUebersicht_SelviVo)
    Private ReadOnly m_Window As New Form
    ''' <summary>
    ''' This is the view that Member and SelectProperty use when no view is passed.
    ''' </summary>
    Private ReadOnly m_View As ucLiegUebersicht_SelviVo

    ''' <summary>
    ''' The customer is set before ShownView runs, so the view is built under SelviVo; xUnit builds
    ''' a new instance for each test, so each test gets a fresh window and view.
    ''' </summary>
    Public Sub New()
        TestHost.Open("SelviVo")
        ' The example host's report definitions and application data, copied beside the tests.
        PlugInManager.ReportsPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "reports")
        ' The root-node test expects the start page below this folder.
        PlugInManager.AppDataPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "appdata")
        m_View = ShownView(m_Window)
    End Sub

    ''' <summary>
    ''' A view created any other way is never detached in Dispose and keeps reacting to later
    ''' selections.
    ''' </summary>
    Private Function NewView() As ucLiegUebersicht_SelviVo
        Dim view As New ucLiegUebersicht_SelviVo
        m_Views.Add(view)
        Return view
    End Function

    ''' <summary>A new view, handed a plug-in manager that publishes the shown viewer window.</summary>
    Private Function ShownView(window As Form) As ucLiegUebersicht_SelviVo
        ' The manager is assigned to the view before the window and tool container are published
        ' through it, and the window is shown before it is published.
        Dim view = NewView()
        Dim manager As New PlugInManager
        view.Pluginmanager = manager
        window.Show()
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_MainWindow, window)
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_ToolContainer, New Panel)
        Return view
    End Function

    ''' <summary>The views stop listening to the tree; the report windows close.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' SessionValueChanged is static, hence the Nothing target. A delegate built from the same
        ' private method and view equals the one the view registered, so RemoveEventHandler
        ' detaches it. Without this, views from earlier tests would still load on later
        ' selections.
        Dim ev As EventInfo = GetType(TORTERIO.SessionService).GetEvent("SessionValueChanged")
        Dim handler As MethodInfo = GetType(ucLiegUebersicht_SelviVo).GetMethod("OnSessionValueChanged", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each view In m_Views
            ev.RemoveEventHandler(Nothing, [Delegate].CreateDelegate(ev.EventHandlerType, view, handler))
        Next
        ' ToList copies the open report windows first, because disposing a form removes it from
        ' Application.OpenForms during the loop.
        For Each f In Application.OpenForms.OfType(Of FReports)().ToList()
            f.Dispose()
        Next
        m_Window.Dispose()
    End Sub

    ''' <summary>A designer control of the view.</summary>
    Private Function Member(Of T)(name As String, Optional view As ucLiegUebersicht_SelviVo = Nothing) As T
        ' The designer controls are read as non-public instance properties. A wrong name makes
        ' GetProperty return Nothing and GetValue then throws. If no view is passed, m_View is
        ' used.
        Return CType(GetType(ucLiegUebersicht_SelviVo).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(If(view, m_View)), T)
    End Function

    ''' <summary>Selects the property in the tree and waits until the view has loaded it.</summary>
    Private Sub SelectProperty(liegid As String, Optional view As ucLiegUebersicht_SelviVo = Nothing)
        TORTERIO.SessionService.Set(Nothing, "FMSTree_SelectedNode", New cFMSTreeNode With {.ImageKey = "lieg", .RKVId = liegid})
        ' Loading counts as done when the worker is idle and FLBilder holds at least one control.
        ' Either pictures or the "no pictures" label count, so properties without pictures also
        ' pass. PumpUntil gives up after 60 seconds and the assertion fails.
        Assert.True(TestHost.PumpUntil(Function() Not Member(Of ComponentModel.BackgroundWorker)("BWLoadAsync", view).IsBusy AndAlso Member(Of FlowLayoutPanel)("FLBilder", view).Controls.Count > 0))
    End Sub

    ''' <summary>Opens the report through its menu item for property 100001; returns its tables.</summary>
    Private Function RunReport(menuItem As String) As Dictionary(Of String, DataTable)
        SelectProperty("100001")
        Member(Of ToolStripMenuItem)(menuItem).PerformClick()
        ' Single requires exactly one report window, which holds because Dispose closes them after
        ' each test. Results maps table names to the report's tables.
        Return Application.OpenForms.OfType(Of FReports)().Single().Results
    End Function

    <Fact>
    Public Sub DatenblattReportTurnsPnrsToNamesMergesParcelsAndFillsAreas()
        Dim r = RunReport("cmnuLieguebersicht")
        Dim grund As DataRow = r("FM_LIEG_T_LIEG_Liegblatt1_Grundinfo").Rows(0)
        ' These names are joined with a comma and no space, unlike the "; " used elsewhere in this
        ' report.
        Assert.Equal({"Bauer Lisa,Pichler Franz", "Gruber Eva"}, {grund("cafm_betr"), grund("brand_beauf")})
        Assert.True(grund.Table.Columns.Contains("logo1"))
        Dim logo As String = r("LiegDatenMeldatia").Rows(0)("logo0")
        Assert.True(IO.File.Exists(logo.Substring("file:///".Length)))

        Dim parcels As DataTable = r("FM_LIEG_T_Meldatia_Grundstueckdaten")
        Assert.Equal(1, parcels.Rows.Count)
        ' All parcels are merged into one row; numbers are joined with "; " and keep a trailing
        ' separator.
        Assert.Equal({"120/1; 120/2; 88; ", "150; 37; "}, {parcels.Rows(0)("GSTNR"), parcels.Rows(0)("EZNR")})
        Assert.Equal(1170D, parcels.Rows(0)("SUMFLAECHE"))
        ' Compared to six decimals: 196 / 1170.5 is about 0.167450.
        Assert.Equal(196 / 1170.5, CDbl(parcels.Rows(0)("GFZBestand")), 6)

        Dim zust As DataRow = r("FM_LIEG_T_Meldatia_Zustaendigkeit").Rows(0)
        Assert.Equal({"Mayr Anna", "Huber Karl", "Gruber Eva; Wagner Paul", "Wagner Paul", "Gruber Eva"},
                     {zust("IdentObjektIntern"), zust("IdentObjektExtern"), zust("IdentHochbau"), zust("IdentElektro"), zust("IdentHKLS")})
        Dim areas As DataRow = r("FM_LIEG_T_Meldatia_NGFBGF").Rows(0)
        ' CDbl converts each value, so the check holds whether the columns are decimal or double.
        Assert.Equal({211.0, 196.0, 310.5}, {CDbl(areas("NGF")), CDbl(areas("NRF")), CDbl(areas("bgf"))})

        Dim geb As DataTable = r("Meldatia_ZustGebauede")
        ' The column names and their order must match exactly.
        Assert.Equal({"rkvid", "Huelle", "Wartung", "Hausverwaltung", "Schätzer", "Reinigung"}, geb.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal({"Gruber Eva", "Steiner Maria"}, {geb.Rows(0)("Huelle"), geb.Rows(1)("Reinigung")})
        Dim bsw As DataRow = r("Meldatia_BSW").Rows(0)
        Assert.Equal({"BSW1,BSW2", "Mayr Anna,Huber Karl"}, {bsw("splitIdentVirtuelle"), bsw("SplitIdent")})
    End Sub

    <Fact>
    Public Sub PictureReportResizesAndPairsPictures()
        Dim rows As DataTable = RunReport("cmnuBildReport")("Bilder")
        ' Each row carries a second picture in the columns ending in 2; the second row's partner
        ' is "02".
        Assert.Equal({"00", "01"}, rows.Rows.Cast(Of DataRow).Select(Function(row) row("az")))
        Assert.Equal({"02", "3"}, {rows.Rows(1)("AZ2"), rows.Rows(1)("DocD2")})
        For Each bytes In {rows.Rows(0)("docdata"), rows.Rows(1)("docdata2")}
            Using img As Image = Image.FromStream(New IO.MemoryStream(CType(bytes, Byte())))
                ' Both pictures must come out 450 pixels wide; the height is not checked.
                Assert.Equal(450, img.Width)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub OverviewReportGetsLogo()
        Dim logo As String = RunReport("cmnuLGUebersicht")("Liegenschaft").Rows(0)("logo0")
        Assert.True(IO.File.Exists(logo.Substring("file:///".Length)))
    End Sub

    <Fact>
    Public Sub FireSafetyReportTurnsPnrsToNamesAndDatesToShortDates()
        Dim rows As DataRowCollection = RunReport("BBSReport")("Begehungen").Rows
        ' An unknown PNR yields a fallback text with the number. The dates use ToShortDateString,
        ' so the expectation follows the current culture.
        Assert.Equal({"Gruber Eva", "Wagner Paul", "keine Person gefunden (PNR:9999)", New Date(2024, 3, 15).ToShortDateString, New Date(2024, 4, 2).ToShortDateString},
                     {rows(0)("BS_BewerterSB"), rows(0)("BS_BewerterBFW"), rows(0)("BS_BewerterOM"), rows(0)("BS_BewertungSBDate"), rows(0)("BS_BewertungBFWDate")})
        ' On the second inspection, a missing evaluator is expected as an empty string rather than
        ' DBNull.
        Assert.Equal({"Mayr Anna", ""}, {rows(1)("BS_BewerterSB"), rows(1)("BS_BewerterOM")})
    End Sub

    <Theory>
    <InlineData("cmnuLiegListe", "Objekte", 2)>
    <InlineData("cmnuFlaechenReport", "Raeume", 8)>
    Public Sub PlainReportsShowTheirDataSets(menuItem As String, dataSet As String, rows As Integer)
        Assert.Equal(rows, RunReport(menuItem)(dataSet).Rows.Count)
    End Sub

    <Fact>
    Public Sub PicturesLoadWithLargePictureAndCaption()
        ' Selecting 100003 first makes 100001 a real change of property. Cross-thread checks are
        ' on only for that load and are restored in Finally.
        SelectProperty("100003")
        ' The worker hands the pictures to the UI thread: a shown control it touched itself would
        ' throw.
        Dim checked As Boolean = Control.CheckForIllegalCrossThreadCalls
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            SelectProperty("100001")
        Finally
            Control.CheckForIllegalCrossThreadCalls = checked
        End Try
        Assert.Equal(3, Member(Of FlowLayoutPanel)("FLBilder").Controls.OfType(Of PictureBox)().Count())
        Assert.Equal(220, Member(Of PictureBox)("picBosGrossesBild").Image.Height)
        ' The caption may still be changing after the load wait, so the message loop is pumped
        ' again.
        Assert.True(TestHost.PumpUntil(Function() Member(Of Label)("lbBilderText").Text = "Ansicht von Norden"))

        Assert.StartsWith("!! Achtung !!", Member(Of Label)("lbUmbau").Text)

        SelectProperty("100003")
        ' A property without pictures shows one label, and the text left in lbUmbau by the
        ' previous property is cleared.
        Assert.Equal("Zurzeit sind keine Bilder zugewiesen", Member(Of FlowLayoutPanel)("FLBilder").Controls.OfType(Of Label)().Single().Text)
        Assert.Equal("", Member(Of Label)("lbUmbau").Text)
    End Sub

    <Fact>
    Public Sub DocumentDialogAddsPictureShownOnNextLoad()
        ' The temporary file has a fixed name and holds a 40 by 30 PNG.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "Neues Bild.png")
        Using bmp As New Bitmap(40, 30)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        ' The dialog is modal: while it is open, the test adds the file through it and closes it.
        Dim addThroughDialog As EventHandler = Sub(s, e)
                                                   ' Idle also fires before the dialog opens; until
                                                   ' then no dialog is found and the handler does
                                                   ' nothing.
                                                   Dim dlg = Application.OpenForms.OfType(Of FDoc)().SingleOrDefault()
                                                   If dlg Is Nothing Then Return
                                                   dlg.AddDocument(file)
                                                   dlg.Close()
                                               End Sub
        ' Writing is allowed only for this test and is switched off again in Finally.
        DRARALIOSecure.DRARALIOSecurityProvider.Policy.AllowWrite = True
        Dim window As New Form
        ' The button is clicked on this second view, while the assertions read m_View. Both views
        ' follow the same session selection, so m_View reloads 100003 as well.
        Dim writer = ShownView(window)
        Try
            SelectProperty("100003")
            AddHandler Application.Idle, addThroughDialog
            ' The dialog is modal, so PerformClick returns only after the Idle handler has closed
            ' it.
            Member(Of Button)("cmdAddVorlage", writer).PerformClick()
            RemoveHandler Application.Idle, addThroughDialog

            SelectProperty("100003")
            Assert.Single(Member(Of FlowLayoutPanel)("FLBilder").Controls.OfType(Of PictureBox)())
            Assert.True(TestHost.PumpUntil(Function() Member(Of Label)("lbBilderText").Text = "Neues Bild"))
        Finally
            RemoveHandler Application.Idle, addThroughDialog
            DRARALIOSecure.DRARALIOSecurityProvider.Policy.AllowWrite = False
            window.Dispose()
            ' Removes what the dialog stored for 100003, because other tests expect that property
            ' to have no pictures.
            TestHost.Open().RunQuery("delete from t_doc_ext where rkv_id = '100003'; delete from ixdoc where rkvid = '100003'")
        End Try
    End Sub

    <Fact>
    Public Sub OtherCustomerGetsGenericMasterData()
        TestHost.Open("Musterkunde")
        Using window As New Form
            Dim view = ShownView(window)
            SelectProperty("100001", view)
            ' For this customer, exactly one generic ucMGrunddaten must sit in Panel1.
            Dim grunddaten = Member(Of TableLayoutPanel)("Panel1", view).Controls.OfType(Of ucMGrunddaten)().Single()
            Assert.Equal("100001", grunddaten.Controls.Find("tbLiegID", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub LinkNodeAndRootNodeOpenTheirAddressesInTheBrowser()
        Dim browser As CefSharpBrowserWinForms = Member(Of CefSharpBrowserWinForms)("m_Browser")
        ' The placeholders in the link expression are filled from RKVId to give the address
        ' expected below.
        TORTERIO.SessionService.Set(Nothing, "FMSTree_SelectedNode", New cFMSTreeLinkNode With {
            .Expression = "Verweis:'http://plaene.example/liegid/groupid/ objid/lieg4stellen_obj1stelle.pdf'", .ClassId = 1, .RKVId = "100001-001"})
        Assert.Equal("http://plaene.example/100001/00/001/0001_1.pdf", browser.Address)

        ' A root node with pid 0 opens the start page below AppDataPath, which the constructor
        ' set.
        TORTERIO.SessionService.Set(Nothing, "FMSTree_SelectedNode", New cFMSTreeNode With {.ImageKey = "root", .pid = 0})
        Assert.Equal(IO.Path.Combine(PlugInManager.AppDataPath, "Startpage", "index.htm"), browser.Address)
    End Sub

    <Fact>
    Public Sub FolderButtonSelectsTreeFolder()
        SelectProperty("100001")
        Dim published As String = Nothing
        ' Only the folder-selection key is captured; other session changes raised by the click are
        ' ignored.
        Dim handler As TORTERIO.SessionService.SessionValueChangedEventHandler =
            Sub(s, e) If e.Key = "LIEGUERBERSICHT_Select_FMSTree_LiegFolder" Then published = e.NewValue
        AddHandler TORTERIO.SessionService.SessionValueChanged, handler
        Member(Of Button)("cmdPlan").PerformClick()
        RemoveHandler TORTERIO.SessionService.SessionValueChanged, handler
        ' The published value is the property id, a semicolon and the folder name.
        Assert.Equal("100001;_PLAN (PDF)", published)
    End Sub

    <Fact>
    Public Sub CreatingViewRegistersDocumentCategoryOnce()
        Dim ds = TestHost.Open("SelviVo")
        ' Sums the category rows and the word-to-category rows for category 1755, so 2 means
        ' exactly one of each.
        Dim count = Function() ds.GetFirstRow("select (select count(*) from t_doc_cat where categoryid = 1755 and providedname = 'LiegenschaftUebersicht')" &
                                            " + (select count(*) from t_doc_wordtocat where categoryid = 1755 and wid = 10) as n")("n")
        Using cmd = ds.Connection.CreateCommand()
            ' The constructor's view has already registered the category, so the rows are deleted
            ' first to start from zero.
            cmd.CommandText = "delete from t_doc_cat where categoryid = 1755; delete from t_doc_wordtocat where categoryid = 1755"
            cmd.ExecuteNonQuery()
        End Using
        ' Two more views must not add rows: registration leaves one row in each table no matter
        ' how many views are created.
        NewView()
        NewView()
        Assert.Equal(2L, count())
    End Sub

End Class
