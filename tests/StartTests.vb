Imports TORTERIO.PlugInLib
Imports TORTERIO.BLL.FmsTreeNodes

''' <summary>
''' The start as the example host does it: the plug-in DLL loaded by path through the PlugInManager,
''' the viewer window and its tool container published, a property selected in the tree.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub HostLoadsPlugInAndShowsSelviVoOverviewInViewerWindow()
        TestHost.Open("SelviVo")
        Dim manager As New PlugInManager
        Dim loader As IPlugIn = Assert.Single(manager.LoadPlugIns(GetType(GarlaRen.LiegLoader).Assembly.Location))
        Assert.Same(manager, loader.PlugInManager)

        Dim viewer As New Form With {.TopLevel = False}
        Dim graphic As New Panel
        viewer.Controls.Add(graphic)
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_MainWindow, viewer)
        manager.SetExtensionPoint(Infrastructure.ExtensionPoints.RKVView_ViewerDoc_ToolContainer, graphic)
        TORTERIO.SessionService.Set(Nothing, "FMSTree_SelectedNode", New cFMSTreeNode With {.ImageKey = "lieg", .RKVId = "100001"})

        ' The SelviVo overview replaces the graphic and its panels fill in the background.
        Assert.True(viewer.Controls.ContainsKey("SplitMain"))
        Assert.False(graphic.Visible)
        Assert.Single(viewer.Controls.Find("ucMGrunddaten_SelviVo", True))
        Assert.True(TestHost.PumpUntil(Function() viewer.Controls.Find("tbRaumGesamt", True).Single().Text = "8" AndAlso
                                                  viewer.Controls.Find("lvZusaetzlichePerson", True).Cast(Of ListView).Single().Items.Count > 0))
        Assert.Equal("100001", viewer.Controls.Find("tbLiegID", True).Single().Text)

        Assert.True(loader.ShutDownPlugIn())
    End Sub

End Class
