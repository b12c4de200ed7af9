' Example host: stands in for the host program's main window: the "FMS Baum" tree on the left, the
' viewer window with its tool container (the host's graphic) on the right. It loads GarlaRen.dll
' through the PlugInManager, publishes the extension points and the tree's selections, and selects
' the folder the plug-in asks for.
Imports System.IO
Imports TORTERIO
Imports TORTERIO.BLL.FmsTreeNodes
Imports TORTERIO.PlugInLib
Imports TORTERIO.PlugInLib.Infrastructure
Imports TORTERIO.XMLStructure

Public Class MainForm
    Inherits Form

    Private ReadOnly m_Manager As New PlugInManager
    Private ReadOnly m_PlugIns As List(Of IPlugIn)
    Private ReadOnly m_StartLiegID As String
    Private WithEvents m_Tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}

    Public Sub New(projectFolder As String, startLiegID As String)
        m_StartLiegID = startLiegID
        Text = "GarlaRen - Beispiel-Host (" & PropertyService.Get(Of String)("RKVView.Costumer", "") & ")"
        Bounds = Screen.PrimaryScreen.WorkingArea

        ' The viewer window (a Form, as the plug-in expects) with the tool container holding the graphic.
        Dim viewer As New Form With {.TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Dock = DockStyle.Fill, .Visible = True}
        Dim toolContainer As New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.White}
        toolContainer.Controls.Add(New Label With {.Text = "Grafik", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Font.FontFamily, 24)})
        viewer.Controls.Add(toolContainer)

        Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .FixedPanel = FixedPanel.Panel1}
        split.Panel1.Controls.Add(m_Tree)
        split.Panel2.Controls.Add(viewer)
        Controls.Add(split)
        split.SplitterDistance = 300
        FillTree()

        ' Load the plug-in by path, publish the extension points, register the tree for its queries.
        m_PlugIns = m_Manager.LoadPlugIns(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarlaRen.dll"))
        m_Manager.SetExtensionPoint(ExtensionPoints.RKVView_ViewerDoc_MainWindow, viewer)
        m_Manager.SetExtensionPoint(ExtensionPoints.RKVView_ViewerDoc_ToolContainer, toolContainer)
        m_Manager.Register(FmsBaum.Name, New FmsBaum(projectFolder))
        AddHandler SessionService.SessionValueChanged, AddressOf OnSessionValueChanged
    End Sub

    ''' <summary>
    ''' Root node (pid 0), one "lieg" node per property, each with a "gesch" node, a link node and
    ''' the folders the plug-in selects.
    ''' </summary>
    Private Sub FillTree()
        Dim root = m_Tree.Nodes.Add("FMS Baum")
        root.Tag = New cFMSTreeNode With {.ImageKey = "root", .pid = 0}
        Dim ds As TORTERIODataSource = XMLProject.ActiveProject.GetDataSource("FMS")
        For Each row As DataRow In ds.RunQuery("select liegid, strasse, hausnr, ort from t_liegenschaft order by liegid").Rows
            Dim liegid As String = row("liegid").ToString()
            Dim lieg = root.Nodes.Add(liegid & " " & row("strasse").ToString() & " " & row("hausnr").ToString() & ", " & row("ort").ToString())
            lieg.Tag = New cFMSTreeNode With {.ImageKey = "lieg", .RKVId = liegid, .pid = 1}
            lieg.Nodes.Add("Gebäude").Tag = New cFMSTreeNode With {.ImageKey = "gesch", .RKVId = liegid & "-001", .pid = 2}
            ' The plug-in fills in liegid and lieg4stellen from the RKVId.
            lieg.Nodes.Add("Planarchiv (Web)").Tag = New cFMSTreeLinkNode With {
                .Expression = "Verweis:'https://plaene.example/liegid/lieg4stellen/index.htm'", .RKVId = liegid & "-001", .ClassId = 0}
            For Each folder In {"_PLAN (PDF)", "planarchiv", "BILDERARCHIV"}
                lieg.Nodes.Add(folder).Tag = New cFMSTreeNode With {.ImageKey = "ordner", .RKVId = liegid, .pid = 2}
            Next
        Next
        root.Expand()
    End Sub

    ''' <summary>The "lieg" node of the property, or Nothing.</summary>
    Private Function PropertyNode(liegid As String) As TreeNode
        Return m_Tree.Nodes(0).Nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) CType(n.Tag, cFMSTreeNode).RKVId = liegid)
    End Function

    Private Sub MainForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim node As TreeNode = PropertyNode(m_StartLiegID)
        If node IsNot Nothing Then m_Tree.SelectedNode = node
    End Sub

    Private Sub m_Tree_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles m_Tree.AfterSelect
        SessionService.Set(Me, "FMSTree_SelectedNode", e.Node.Tag)
    End Sub

    Private Sub m_Tree_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles m_Tree.NodeMouseDoubleClick
        SessionService.Set(Me, "FMSTree_DoubleClickedNode", e.Node.Tag)
    End Sub

    ''' <summary>"LIEGUERBERSICHT_Select_FMSTree_LiegFolder" = "&lt;liegid&gt;;&lt;folder&gt;": selects that folder of the property.</summary>
    Private Sub OnSessionValueChanged(sender As Object, e As SessionValueChangedEventArgs)
        If e.Key <> "LIEGUERBERSICHT_Select_FMSTree_LiegFolder" Then Return
        Dim parts As String() = e.NewValue.ToString().Split(";"c)
        BeginInvoke(Sub()
                        Dim lieg As TreeNode = PropertyNode(parts(0))
                        If lieg Is Nothing Then Return
                        For Each folder As TreeNode In lieg.Nodes
                            If folder.Text = parts(1) Then m_Tree.SelectedNode = folder
                        Next
                    End Sub)
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler SessionService.SessionValueChanged, AddressOf OnSessionValueChanged
        For Each p As IPlugIn In m_PlugIns
            p.ShutDownPlugIn()
        Next
    End Sub

End Class
