' Provides a plug-in entry point that hands the host's plug-in manager to a user control chosen by
' a configured customer value. The constructor reads that value into a shared field. The
' PlugInManager setter then compares it against three fixed strings, creates the matching control
' and passes it the manager. The getter reads the manager back from that control, so the setter
' has to run before the getter.
Imports TORTERIO
Imports TORTERIO.TORTERIO2DEngine
Imports TORTERIO.PlugInLib
Imports TORTERIO.TORTERIOCollections
Imports TORTERIO.DatenEinheiten
Imports System.threading
Imports TORTERIO.XMLStructure
<PlugInInfoAttribute("LiegenschaftUebersicht", False, "LiegenschaftUebersicht", True)> _
Public Class LiegLoader
    Implements PlugInLib.IPlugIn
    ''' <summary>
    ''' Declared without a type, so it is Object and every member access on it, such as
    ''' Pluginmanager, is late-bound. This lets one field hold whichever of the four control classes
    ''' the setter creates.
    ''' </summary>
    Private m_liegUebersicht
    ''' <summary>
    ''' Shared by all instances, so each constructor call overwrites the value that every instance's
    ''' setter compares against.
    ''' </summary>
    Public Shared m_Kunde As String = ""
    Public Property PlugInManager() As TORTERIO.PlugInLib.PlugInManager Implements TORTERIO.PlugInLib.IPlugIn.PlugInManager
        Get
            ' Reads the manager from the control created in the setter; until the setter has run,
            ' the field holds no control to read from.
            Return m_liegUebersicht.Pluginmanager
        End Get
        Set(value As TORTERIO.PlugInLib.PlugInManager)
            ' Each set creates a new control and replaces the previous one in the field, so
            ' setting the manager twice discards the first control.
            If m_Kunde = "SelviVo" Then
                m_liegUebersicht = New ucLiegUebersicht_SelviVo
                m_liegUebersicht.Pluginmanager = value
            ElseIf m_Kunde = "RenreDex" Then
                m_liegUebersicht = New ucLiegUebersicht_RenreDex
                m_liegUebersicht.Pluginmanager = value
            ElseIf m_Kunde = "VELDATEC" Then
                m_liegUebersicht = New ucLiegUebersicht_VELDATEC
                m_liegUebersicht.Pluginmanager = value
            Else
                m_liegUebersicht = New ucLiegUebersicht
                m_liegUebersicht.Pluginmanager = value
            End If
        End Set
    End Property
    Sub New()
        ' Reads the customer setting, or the given default when it is not set. Since the field is
        ' shared, the setter uses whatever value the most recent constructor stored.
        m_Kunde = PropertyService.Get(Of String)("RKVView.Costumer", "LROOE")
    End Sub
    Public Sub CollectedDataChanged(ByVal sender As Object) Implements TORTERIO.PlugInLib.IPlugIn.CollectedDataChanged

    End Sub
    Public Property ContainerForm() As System.Windows.Forms.Form Implements TORTERIO.PlugInLib.IPlugIn.ContainerForm

        Get

        End Get
        Set(ByVal Value As System.Windows.Forms.Form)

        End Set
    End Property
    Public Property ContainerFormMenu() As System.Windows.Forms.MenuStrip Implements TORTERIO.PlugInLib.IPlugIn.ContainerFormMenu


        Get

        End Get
        Set(ByVal Value As System.Windows.Forms.MenuStrip)

        End Set
    End Property
    Public Property DockingForm() As WeifenLuo.WinFormsUI.Docking.IDockContent Implements TORTERIO.PlugInLib.IPlugIn.DockingForm

        Get

        End Get
        Set(ByVal Value As WeifenLuo.WinFormsUI.Docking.IDockContent)

        End Set
    End Property
    Public Sub GraphDocChanged(ByVal GraphDoc As TORTERIO.TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument) Implements TORTERIO.PlugInLib.IPlugIn.GraphDocChanged

    End Sub
    Public Sub InitializeContainerForm() Implements TORTERIO.PlugInLib.IPlugIn.InitializeContainerForm

    End Sub
    Public Function InitializePlugIn(ByVal GraphDoc As TORTERIO.TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument, ByVal CurrXMLDoc As TORTERIO.XMLStructure.XMLDocument.XMLDoc) As Boolean Implements TORTERIO.PlugInLib.IPlugIn.InitializePlugIn

    End Function
    Public Event PlugInClosed As TORTERIO.PlugInLib.PlugInClosedHandler Implements TORTERIO.PlugInLib.IPlugIn.PlugInClosed
    Public Event PlugInError As TORTERIO.PlugInLib.PlugInErrorHandler Implements TORTERIO.PlugInLib.IPlugIn.PlugInError
    Public Sub PublishInformation(ByVal Receiver As String, ByVal Sender As String, ByVal Key As String, ByVal Data As Object) Implements TORTERIO.PlugInLib.IPlugIn.PublishInformation

    End Sub
    Public Function QueryInformation(ByVal Key As String, ByVal Queried As String, ByVal sender As String) As Object Implements TORTERIO.PlugInLib.IPlugIn.QueryInformation

    End Function
    Public Sub SelectedGraphElementsChanged(ByVal Elements As TORTERIO.TORTERIOCollections.TORTERIOHashArrayList) Implements TORTERIO.PlugInLib.IPlugIn.SelectedGraphElementsChanged

    End Sub
    ''' <summary>
    ''' Always reports a successful shutdown.
    ''' </summary>
    Public Function ShutDownPlugIn() As Boolean Implements TORTERIO.PlugInLib.IPlugIn.ShutDownPlugIn

        Return True

    End Function
    Public Sub UpgradeElementProperties(ByVal BaseElement As TORTERIO.TORTERIO2DEngine.TORTERIOGraphObjects.TORTERIOGBase, ByVal Values As TORTERIO.XMLStructure.TORTERIOTypeDescriptor) Implements TORTERIO.PlugInLib.IPlugIn.UpgradeElementProperties

    End Sub
    Public Sub UpgradeTypeDescriptorBeforSelect(ByVal SelectedObject As TORTERIO.XMLStructure.TORTERIOTypeDescriptor) Implements TORTERIO.PlugInLib.IPlugIn.UpgradeTypeDescriptorBeforSelect

    End Sub
    Public Sub XMLDocChanged(ByVal CurrXMLDoc As TORTERIO.XMLStructure.XMLDocument.XMLDoc) Implements TORTERIO.PlugInLib.IPlugIn.XMLDocChanged

    End Sub
End Class
