Imports ISH
Imports ISH.ISH2DEngine
Imports ISH.PlugInLib
Imports ISH.ISHCollections
Imports ISH.DatenEinheiten
Imports System.threading
Imports ISH.XMLStructure
''' <summary>
''' The view is built in the PlugInManager setter, not in InitializePlugIn.
''' </summary>
<PlugInInfoAttribute("LiegenschaftUebersicht", False, "LiegenschaftUebersicht", True)> _
Public Class LiegLoader
    Implements PlugInLib.IPlugIn
    ''' <summary>
    ''' Declared without a type, so it is Object, and Pluginmanager is resolved late-bound on
    ''' whichever view the setter created. The getter throws until the setter has run once.
    ''' </summary>
    Private m_liegUebersicht
    ''' <summary>
    ''' Shared, so every LiegLoader sees the value read by the most recently constructed
    ''' instance.
    ''' </summary>
    Public Shared m_Kunde As String = ""
    Public Property PlugInManager() As ISH.PlugInLib.PlugInManager Implements ISH.PlugInLib.IPlugIn.PlugInManager
        Get
            Return m_liegUebersicht.Pluginmanager
        End Get
        Set(value As ISH.PlugInLib.PlugInManager)
            ' Every set builds a fresh view for the customer. Any name other than these three
            ' gets the generic ucLiegUebersicht, so spelling must match the setting.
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
        ' This runs before the PlugInManager setter can, so the view choice always sees this
        ' value. The value "LROOE" matches no branch there and selects the generic view.
        m_Kunde = PropertyService.Get(Of String)("RKVView.Costumer", "LROOE")
    End Sub
    Public Sub CollectedDataChanged(ByVal sender As Object) Implements ISH.PlugInLib.IPlugIn.CollectedDataChanged

    End Sub
    Public Property ContainerForm() As System.Windows.Forms.Form Implements ISH.PlugInLib.IPlugIn.ContainerForm

        Get

        End Get
        Set(ByVal Value As System.Windows.Forms.Form)

        End Set
    End Property
    Public Property ContainerFormMenu() As System.Windows.Forms.MenuStrip Implements ISH.PlugInLib.IPlugIn.ContainerFormMenu


        Get

        End Get
        Set(ByVal Value As System.Windows.Forms.MenuStrip)

        End Set
    End Property
    Public Property DockingForm() As WeifenLuo.WinFormsUI.Docking.IDockContent Implements ISH.PlugInLib.IPlugIn.DockingForm

        Get

        End Get
        Set(ByVal Value As WeifenLuo.WinFormsUI.Docking.IDockContent)

        End Set
    End Property
    Public Sub GraphDocChanged(ByVal GraphDoc As ISH.ISH2DEngine.ISHDocuments.ISHGDocument) Implements ISH.PlugInLib.IPlugIn.GraphDocChanged

    End Sub
    Public Sub InitializeContainerForm() Implements ISH.PlugInLib.IPlugIn.InitializeContainerForm

    End Sub
    Public Function InitializePlugIn(ByVal GraphDoc As ISH.ISH2DEngine.ISHDocuments.ISHGDocument, ByVal CurrXMLDoc As ISH.XMLStructure.XMLDocument.XMLDoc) As Boolean Implements ISH.PlugInLib.IPlugIn.InitializePlugIn

    End Function
    Public Event PlugInClosed As ISH.PlugInLib.PlugInClosedHandler Implements ISH.PlugInLib.IPlugIn.PlugInClosed
    Public Event PlugInError As ISH.PlugInLib.PlugInErrorHandler Implements ISH.PlugInLib.IPlugIn.PlugInError
    Public Sub PublishInformation(ByVal Receiver As String, ByVal Sender As String, ByVal Key As String, ByVal Data As Object) Implements ISH.PlugInLib.IPlugIn.PublishInformation

    End Sub
    Public Function QueryInformation(ByVal Key As String, ByVal Queried As String, ByVal sender As String) As Object Implements ISH.PlugInLib.IPlugIn.QueryInformation

    End Function
    Public Sub SelectedGraphElementsChanged(ByVal Elements As ISH.ISHCollections.ISHHashArrayList) Implements ISH.PlugInLib.IPlugIn.SelectedGraphElementsChanged

    End Sub
    ''' <summary>
    ''' Always returns True without touching the view.
    ''' </summary>
    Public Function ShutDownPlugIn() As Boolean Implements ISH.PlugInLib.IPlugIn.ShutDownPlugIn

        Return True

    End Function
    Public Sub UpgradeElementProperties(ByVal BaseElement As ISH.ISH2DEngine.ISHGraphObjects.ISHGBase, ByVal Values As ISH.XMLStructure.ISHTypeDescriptor) Implements ISH.PlugInLib.IPlugIn.UpgradeElementProperties

    End Sub
    Public Sub UpgradeTypeDescriptorBeforSelect(ByVal SelectedObject As ISH.XMLStructure.ISHTypeDescriptor) Implements ISH.PlugInLib.IPlugIn.UpgradeTypeDescriptorBeforSelect

    End Sub
    Public Sub XMLDocChanged(ByVal CurrXMLDoc As ISH.XMLStructure.XMLDocument.XMLDoc) Implements ISH.PlugInLib.IPlugIn.XMLDocChanged

    End Sub
End Class
