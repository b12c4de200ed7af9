' Example host: stands in for the host program's tree plug-in "FMS Baum". It answers the plug-in's
' query "ThemeReportFiles" from the sample project folder beside the program.
Imports System.IO
Imports TORTERIO.PlugInLib

''' <summary>A plan file of the tree, as the host hands it out.</summary>
Public Class PlanDocument
    ''' <summary>
    ''' ImageKey holds the name of the subfolder the file was found in, one of the four keys that
    ''' QueryInformation searches. DWFFile holds the full path exactly as Directory.GetFiles returns
    ''' it.
    ''' </summary>
    Public Property ImageKey As String
    Public Property DWFFile As String
End Class

Public Class FmsBaum
    Implements IPlugIn

    ''' <summary>
    ''' MainForm registers the instance with the PlugInManager under this key, so that queries the
    ''' plug-in sends to the tree reach this object.
    ''' </summary>
    Public Const Name As String = "FMS Baum"
    ''' <summary>
    ''' Every path this class returns is built beneath this folder. The constructor does not check
    ''' that the folder exists.
    ''' </summary>
    Private ReadOnly m_ProjectFolder As String

    Public Sub New(projectFolder As String)
        m_ProjectFolder = projectFolder
    End Sub

    ''' <summary>
    ''' "ThemeReportFiles": for "liegid:&lt;id&gt;" one PlanDocument per file in
    ''' &lt;folder&gt;/&lt;id&gt;/&lt;imagekey&gt;/; for a plain id the folder &lt;folder&gt;/&lt;id&gt;.
    ''' </summary>
    Public Function QueryInformation(Key As String, Queried As String, sender As String) As Object Implements IPlugIn.QueryInformation
        ' Any query other than "ThemeReportFiles" gets Nothing, and the sender is not consulted.
        If Queried <> "ThemeReportFiles" Then Return Nothing
        ' For a plain id the result is a String and not a list, and the folder is not checked for
        ' existence. For example, Key "4711" with folder "C:\p" gives "C:\p\4711". The caller must
        ' therefore tell the two return types apart.
        If Not Key.StartsWith("liegid:") Then Return Path.Combine(m_ProjectFolder, Key)
        Dim docs As New List(Of PlanDocument)
        For Each imageKey In {"gesch", "schnitt", "aussenpl", "ansicht"}
            ' The prefix is cut off before the path is built. For example, "liegid:4711" gives the
            ' id "4711" and then folders such as <folder>\4711\gesch.
            Dim folder As String = Path.Combine(m_ProjectFolder, Key.Substring("liegid:".Length), imageKey)
            ' Missing subfolders are skipped. A property with none of them yields an empty list
            ' rather than Nothing.
            If Not Directory.Exists(folder) Then Continue For
            ' Only the files directly in the subfolder are listed, without a filter. The list is
            ' grouped in the order of the four keys above.
            For Each f In Directory.GetFiles(folder)
                docs.Add(New PlanDocument With {.ImageKey = imageKey, .DWFFile = f})
            Next
        Next
        Return docs
    End Function

    ''' <summary>
    ''' Holds nothing to release, so it always reports success.
    ''' </summary>
    Public Function ShutDownPlugIn() As Boolean Implements IPlugIn.ShutDownPlugIn
        Return True
    End Function

#Region "IPlugIn members the tree does not need"
    ''' <summary>
    ''' These members exist only to satisfy IPlugIn. This class raises neither event.
    ''' </summary>
    Public Property PlugInManager As PlugInManager Implements IPlugIn.PlugInManager
    Public Property ContainerForm As Form Implements IPlugIn.ContainerForm
    Public Property ContainerFormMenu As MenuStrip Implements IPlugIn.ContainerFormMenu
    Public Property DockingForm As WeifenLuo.WinFormsUI.Docking.IDockContent Implements IPlugIn.DockingForm
    Public Event PlugInClosed As PlugInClosedHandler Implements IPlugIn.PlugInClosed
    Public Event PlugInError As PlugInErrorHandler Implements IPlugIn.PlugInError
    Public Sub CollectedDataChanged(sender As Object) Implements IPlugIn.CollectedDataChanged
    End Sub
    Public Sub GraphDocChanged(GraphDoc As TORTERIO.TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument) Implements IPlugIn.GraphDocChanged
    End Sub
    Public Sub InitializeContainerForm() Implements IPlugIn.InitializeContainerForm
    End Sub
    Public Function InitializePlugIn(GraphDoc As TORTERIO.TORTERIO2DEngine.TORTERIODocuments.TORTERIOGDocument, CurrXMLDoc As TORTERIO.XMLStructure.XMLDocument.XMLDoc) As Boolean Implements IPlugIn.InitializePlugIn
        Return True
    End Function
    Public Sub PublishInformation(Receiver As String, Sender As String, Key As String, Data As Object) Implements IPlugIn.PublishInformation
    End Sub
    Public Sub SelectedGraphElementsChanged(Elements As TORTERIO.TORTERIOCollections.TORTERIOHashArrayList) Implements IPlugIn.SelectedGraphElementsChanged
    End Sub
    Public Sub UpgradeElementProperties(BaseElement As TORTERIO.TORTERIO2DEngine.TORTERIOGraphObjects.TORTERIOGBase, Values As TORTERIO.XMLStructure.TORTERIOTypeDescriptor) Implements IPlugIn.UpgradeElementProperties
    End Sub
    Public Sub UpgradeTypeDescriptorBeforSelect(SelectedObject As TORTERIO.XMLStructure.TORTERIOTypeDescriptor) Implements IPlugIn.UpgradeTypeDescriptorBeforSelect
    End Sub
    Public Sub XMLDocChanged(CurrXMLDoc As TORTERIO.XMLStructure.XMLDocument.XMLDoc) Implements IPlugIn.XMLDocChanged
    End Sub
#End Region

End Class
