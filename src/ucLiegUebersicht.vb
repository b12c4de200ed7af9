Imports TORTERIO
Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure

''' <summary>
''' The generic property overview: the panels of one property, loaded on a background worker when
''' a "lieg" node is selected in the host's tree, shown in the host's viewer window. The customer
''' views inherit it and hand their own panels to the protected constructor.
''' </summary>
Public Class ucLiegUebersicht

    Private m_datasource As TORTERIODataSource
    Private m_pluginmanager As PlugInManager
    Private m_LiegID As String = ""
    Private m_ViewerDocWindow As Form
    Private m_ViewerDocControl As Control
    ''' <summary>
    ''' True until the first property is selected; until then the viewer window keeps the graphic.
    ''' </summary>
    Private m_Startplan As Boolean = True
    ''' <summary>
    ''' The panels in load and presentation order; every entry is also a Control.
    ''' </summary>
    Protected ReadOnly m_list As New List(Of IAsyncUsercontrol)

    Public Overridable Property Pluginmanager() As Object
        Get
            Return m_pluginmanager
        End Get
        Set(ByVal value As Object)
            ' The event delivers the viewer window and tool container this control is shown in.
            m_pluginmanager = CType(value, PlugInManager)
            AddHandler m_pluginmanager.ExtensionPointChangedEvent, AddressOf OnExtensionPointChanged
        End Set
    End Property

    Public Sub New()
        Me.New(New ucMGrunddaten, New ucMFlaechen, New ucMFlaechen2, New ucMZuweisungen)
    End Sub

    ''' <summary>
    ''' Each panel gets its own row below the header, as high as the panel's designed height.
    ''' </summary>
    Protected Sub New(ByVal ParamArray panels() As IAsyncUsercontrol)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        m_datasource = XMLProject.ActiveProject.GetDataSource(My.Settings.DataSource)
        AddHandler SessionService.SessionValueChanged, AddressOf OnSessionValueChanged
        ' The event is shared: a disposed view must stop following the tree.
        AddHandler Disposed, Sub() RemoveHandler SessionService.SessionValueChanged, AddressOf OnSessionValueChanged

        For Each uc As IAsyncUsercontrol In panels
            Dim ctl As Control = CType(uc, Control)
            Dim pan As New Panel
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, ctl.Height + 6))
            ctl.Dock = DockStyle.Fill
            pan.Dock = DockStyle.Fill
            pan.Controls.Add(ctl)
            TableLayoutPanel1.Controls.Add(pan, 1, TableLayoutPanel1.RowCount)
            TableLayoutPanel1.SetColumnSpan(pan, 2)
            TableLayoutPanel1.RowCount += 1
            m_list.Add(uc)
        Next
    End Sub

    ''' <summary>
    ''' A running load is cancelled and waited for first, so its reports cannot reach the panels
    ''' after they were emptied; then the panels are emptied and loaded for m_LiegID.
    ''' </summary>
    Private Sub LoadDaten()
        Try
            If BWLoadAsync.IsBusy Then
                BWLoadAsync.CancelAsync()
                ' IsBusy turns False once RunWorkerCompleted has run on this thread.
                Do While BWLoadAsync.IsBusy
                    Threading.Thread.Sleep(20)
                    Application.DoEvents()
                Loop
            End If
            For Each controll As IAsyncUsercontrol In m_list
                controll.ClearData()
            Next
            BWLoadAsync.RunWorkerAsync(m_LiegID)
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Daten", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: each panel loads and is reported as it finishes. A panel that
    ''' fails is logged and left empty.
    ''' </summary>
    Private Sub BWLoadAsync_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWLoadAsync.DoWork
        For Each controll As IAsyncUsercontrol In m_list
            If BWLoadAsync.CancellationPending Then
                e.Cancel = True
                Return
            End If
            Try
                controll.LoadDataAsync(m_datasource, CStr(e.Argument), m_pluginmanager)
                BWLoadAsync.ReportProgress(0, controll)
            Catch ex As Exception
                LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Asynchronen laden", ex)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each panel the worker has loaded.
    ''' </summary>
    Private Sub BWLoadAsync_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BWLoadAsync.ProgressChanged
        Try
            CType(e.UserState, IAsyncUsercontrol).PresentData()
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Anzeigen der Daten", ex)
        End Try
    End Sub

    ''' <summary>
    ''' "lieg" nodes of the tree load and show that property; other nodes of a double click and
    ''' values that are no tree node switch to the graphic.
    ''' </summary>
    Private Sub OnSessionValueChanged(ByVal sender As Object, ByVal e As SessionValueChangedEventArgs)
        If e.Key <> "FMSTree_SelectedNode" AndAlso e.Key <> "FMSTree_DoubleClickedNode" Then Return
        Dim node As TORTERIO.BLL.FmsTreeNodes.cFMSTreeNode = TryCast(e.NewValue, TORTERIO.BLL.FmsTreeNodes.cFMSTreeNode)
        If node Is Nothing Then
            GrafikAnzeigen()
        ElseIf node.ImageKey = "lieg" Then
            m_LiegID = node.RKVId
            m_Startplan = False
            LoadDaten()
            PlanAnzeigen()
        ElseIf e.Key = "FMSTree_DoubleClickedNode" AndAlso (node.ImageKey = "gesch" OrElse node.ImageKey = "ansicht") Then
            GrafikAnzeigen()
        End If
    End Sub

    ''' <summary>
    ''' Stores the viewer window and its tool container as they are published; once both are there
    ''' and a property was selected before, the overview is shown.
    ''' </summary>
    Private Sub OnExtensionPointChanged(ByVal sender As Object, ByVal e As ExtensionPointChangedEventArgs)
        Select Case e.Name
            Case Infrastructure.ExtensionPoints.RKVView_ViewerDoc_MainWindow
                m_ViewerDocWindow = CType(e.ExtensionPoint, Form)
            Case Infrastructure.ExtensionPoints.RKVView_ViewerDoc_ToolContainer
                m_ViewerDocControl = CType(e.ExtensionPoint, Control)
        End Select
        If Not m_Startplan AndAlso m_ViewerDocWindow IsNot Nothing AndAlso m_ViewerDocControl IsNot Nothing _
            AndAlso Not m_ViewerDocWindow.Controls.Contains(Me) Then
            PlanAnzeigen()
        End If
    End Sub

    Private Sub cmdGrafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrafik.Click
        GrafikAnzeigen()
    End Sub

    ''' <summary>
    ''' Moves the overview into the viewer window and hides the graphic; nothing happens until
    ''' both extension points have come.
    ''' </summary>
    Private Sub PlanAnzeigen()
        If m_ViewerDocWindow Is Nothing OrElse m_ViewerDocControl Is Nothing Then Return
        m_ViewerDocControl.Visible = False
        m_ViewerDocWindow.Controls.Add(Me)
        Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' The overview stays in the window; the graphic's tool container is shown over it.
    ''' </summary>
    Private Sub GrafikAnzeigen()
        If m_ViewerDocControl Is Nothing Then Return
        m_ViewerDocControl.Visible = True
        m_ViewerDocControl.Dock = DockStyle.Fill
    End Sub

End Class
