' Stand-in for the host program's plug-in framework (TORTERIO.PlugInLib): the plug-in interface,
' its attribute, and the manager that loads plug-ins, routes queries between them and publishes
' the host's extension points. Not the real host.
Imports System.Reflection

Namespace TORTERIO.PlugInLib

    Public Delegate Sub PlugInClosedHandler(sender As Object)
    Public Delegate Sub PlugInErrorHandler(sender As Object, ex As Exception)

    Public Interface IPlugIn
        Property PlugInManager As PlugInManager
        Property ContainerForm As Form
        Property ContainerFormMenu As MenuStrip
        Property DockingForm As WeifenLuo.WinFormsUI.Docking.IDockContent
        Sub CollectedDataChanged(sender As Object)
        Sub GraphDocChanged(GraphDoc As TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument)
        Sub InitializeContainerForm()
        Function InitializePlugIn(GraphDoc As TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument, CurrXMLDoc As XMLStructure.XMLDocument.XMLDoc) As Boolean
        Event PlugInClosed As PlugInClosedHandler
        Event PlugInError As PlugInErrorHandler
        Sub PublishInformation(Receiver As String, Sender As String, Key As String, Data As Object)
        Function QueryInformation(Key As String, Queried As String, sender As String) As Object
        Sub SelectedGraphElementsChanged(Elements As TORTERIOCollections.TORTERIOHashArrayList)
        Function ShutDownPlugIn() As Boolean
        Sub UpgradeElementProperties(BaseElement As TORTERIO2DEngine.TORTERIOGraphObjects.TORTERIOGBase, Values As XMLStructure.TORTERIOTypeDescriptor)
        Sub UpgradeTypeDescriptorBeforSelect(SelectedObject As XMLStructure.TORTERIOTypeDescriptor)
        Sub XMLDocChanged(CurrXMLDoc As XMLStructure.XMLDocument.XMLDoc)
    End Interface

    <AttributeUsage(AttributeTargets.Class)>
    Public Class PlugInInfoAttribute
        Inherits Attribute
        ''' <summary>The name the manager registers the plug-in under.</summary>
        Public ReadOnly Property Name As String

        Public Sub New(name As String, visible As Boolean, caption As String, enabled As Boolean)
            Me.Name = name
        End Sub
    End Class

    Public Class ExtensionPointChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Name As String
        Public ReadOnly Property ExtensionPoint As Object

        Public Sub New(name As String, extensionPoint As Object)
            Me.Name = name
            Me.ExtensionPoint = extensionPoint
        End Sub
    End Class

    Public Class PlugInManager
        ''' <summary>The host's application-data folder, from its settings.</summary>
        Public Shared Property AppDataPath As String = ""
        ''' <summary>The folder of the report definitions, from the host's settings.</summary>
        Public Shared Property ReportsPath As String = ""

        Private ReadOnly m_PlugIns As New Dictionary(Of String, IPlugIn)

        Public Event ExtensionPointChangedEvent(sender As Object, e As ExtensionPointChangedEventArgs)

        ''' <summary>Makes a plug-in answer queries sent to the given name.</summary>
        Public Sub Register(name As String, plugIn As IPlugIn)
            m_PlugIns(name) = plugIn
        End Sub

        ''' <summary>
        ''' Creates every public IPlugIn class of the DLL that carries PlugInInfoAttribute, hands it
        ''' this manager and registers it under the attribute's name.
        ''' </summary>
        Public Function LoadPlugIns(dllPath As String) As List(Of IPlugIn)
            Dim result As New List(Of IPlugIn)
            For Each t As Type In Assembly.LoadFrom(dllPath).GetExportedTypes()
                Dim info = CType(Attribute.GetCustomAttribute(t, GetType(PlugInInfoAttribute)), PlugInInfoAttribute)
                If info IsNot Nothing AndAlso GetType(IPlugIn).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then
                    Dim p = CType(Activator.CreateInstance(t), IPlugIn)
                    p.PlugInManager = Me
                    Register(info.Name, p)
                    result.Add(p)
                End If
            Next
            Return result
        End Function

        ''' <summary>Publishes one of the host's extension points to every subscriber.</summary>
        Public Sub SetExtensionPoint(name As String, extensionPoint As Object)
            RaiseEvent ExtensionPointChangedEvent(Me, New ExtensionPointChangedEventArgs(name, extensionPoint))
        End Sub

        ''' <summary>Asks the plug-in registered as Receiver; Nothing when there is none.</summary>
        Public Function QueryInformation(Key As String, Receiver As String, Queried As String) As Object
            Dim p As IPlugIn = Nothing
            If Not m_PlugIns.TryGetValue(Receiver, p) Then Return Nothing
            Return p.QueryInformation(Key, Queried, Receiver)
        End Function
    End Class

    Namespace Infrastructure
        Public NotInheritable Class ExtensionPoints
            Public Const RKVView_ViewerDoc_MainWindow As String = "RKVView.ViewerDoc.MainWindow"
            Public Const RKVView_ViewerDoc_ToolContainer As String = "RKVView.ViewerDoc.ToolContainer"
        End Class
    End Namespace

    ''' <summary>The host's header bar for plug-in views.</summary>
    Public Class ucHeader
        Inherits UserControl
    End Class

End Namespace

Namespace TORTERIO.TORTERIO2DEngine.TORTERIODocuments
    Public Class TORTERIOGDocument
    End Class
End Namespace

Namespace TORTERIO.TORTERIO2DEngine.TORTERIOGraphObjects
    Public Class TORTERIOGBase
    End Class
End Namespace

Namespace TORTERIO.TORTERIOCollections
    Public Class TORTERIOHashArrayList
    End Class
End Namespace

Namespace TORTERIO.XMLStructure.XMLDocument
    Public Class XMLDoc
    End Class
End Namespace

Namespace TORTERIO.XMLStructure
    Public Class TORTERIOTypeDescriptor
    End Class
End Namespace
