Imports GarlaRen
Imports TORTERIO.PlugInLib
Imports TORTERIO.BLL.FmsTreeNodes

''' <summary>
''' The views as the host uses them: LiegLoader builds the customer's view, the host publishes its
''' viewer window and tool container, and a "lieg" node selected in the tree fills the panels.
''' Each test disposes its window, so its view stops following later selections.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Builds the view through LiegLoader, publishes a shown viewer window with a tool container
    ''' (the graphic, named "Grafik") and selects the property; returns the viewer window.
    ''' </summary>
    Private Shared Function ShowProperty(customer As String, liegid As String) As Form
        TestHost.Open(customer)
        Dim loader As New LiegLoader
        Dim manager As New PlugInManager
        loader.PlugInManager = manager
        Assert.Same(manager, loader.PlugInManager)
        Dim window As New Form
        Dim graphic As New Panel With {.Name = "Grafik"}
        window.Controls.Add(graphic)
        window.Show()
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_MainWindow, window)
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_ToolContainer, graphic)
        SelectProperty(liegid)
        Return window
    End Function

    Private Shared Sub SelectProperty(liegid As String)
        TORTERIO.SessionService.Set(Nothing, "FMSTree_SelectedNode", New cFMSTreeNode With {.ImageKey = "lieg", .RKVId = liegid})
    End Sub

    Private Shared Function Find(window As Form, name As String) As Control
        Return window.Controls.Find(name, True).Single()
    End Function

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    <Theory>
    <InlineData("SelviVo", GetType(ucMGrunddaten_SelviVo))>
    <InlineData("RenreDex", GetType(ucGrunddaten_RenreDex))>
    <InlineData("VELDATEC", GetType(ucGrunddaten_VELDATEC))>
    <InlineData("Musterkunde", GetType(ucMGrunddaten))>
    Public Sub CustomerSettingPicksView(customer As String, grunddaten As Type)
        Using window As Form = ShowProperty(customer, "100002")
            Assert.Single(AllControls(window).Where(Function(c) c.GetType() Is grunddaten))
        End Using
    End Sub

    <Fact>
    Public Sub GenericViewFillsPanelsAndSwitchesToGraphic()
        Using window As Form = ShowProperty("Musterkunde", "100001")
            Assert.Single(window.Controls.OfType(Of ucLiegUebersicht)())
            Assert.False(Find(window, "Grafik").Visible)
            Assert.True(TestHost.PumpUntil(Function() Find(window, "tbRaumGesamt").Text = "8"))

            ' Another property empties and refills the panels.
            SelectProperty("100002")
            Assert.True(TestHost.PumpUntil(Function() Find(window, "tbRaumGesamt").Text = "6"))

            CType(Find(window, "cmdGrafik"), Button).PerformClick()
            Assert.True(Find(window, "Grafik").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RenreDexViewShowsContractsAndRentalAreas()
        Using window As Form = ShowProperty("RenreDex", "100001")
            Assert.Single(window.Controls.OfType(Of ucLiegUebersicht_RenreDex)())
            Assert.True(TestHost.PumpUntil(Function() AllControls(window).OfType(Of ucMietedaten).Count() = 3))
            Assert.Equal(4, AllControls(window).OfType(Of ucVertragsdaten).Count())
            Assert.Equal("Stadtwerke Musterstadt GmbH", Find(window, "tbFirmaVertrag").Text)
            Assert.Equal("8", Find(window, "tbRaumGesamt").Text)
        End Using
    End Sub

End Class
