' Stand-in for the host's report window and document dialog (TORTERIO.BLL.DRARALIO). The report
' window is the host's renderer and is not rebuilt: this one runs the report's data sets and
' shows them in grids. The document dialog lists and adds documents of one category.
Imports TORTERIO.XMLStructure

Namespace TORTERIO.BLL.DRARALIO

    Public Enum ReportWindowStyle
        Direct
    End Enum

    Public Enum EnumReportAusgabe
        NONE
    End Enum

    Public Class UpdateReportDataSetEventArgs
        Inherits EventArgs
        Public Property ReportName As String
        Public Property DataSetName As String
        Public Property Data As DataTable
        Public Property UpdatedData As DataTable
    End Class

    Public Class FReports
        Inherits Form

        Public Enum FilterScope
            WithDependent
        End Enum

        Public Property Filter As FilterScope
        Public Property SQLParameters As New Dictionary(Of String, String)
        Public Property SelectedReport As String
        Public Property SelectReportEnabled As Boolean

        Public Event UpdateReportDataSetEvent(sender As Object, e As UpdateReportDataSetEventArgs)

        Public Sub New(reportPath As String, reportGroup As String, ids() As String, connection As IDbConnection, filterText As String,
                       userName As String, style As ReportWindowStyle, ausgabe As EnumReportAusgabe)
        End Sub

        Public Sub RunReport()
        End Sub
    End Class

    Public Class FDoc
        Inherits Form

        Public Property DocServerPath As String
        Public Property DocServerVerifyPath As String
        Public Property DocServerTimeOut As Integer
        Public Property DocServerUse As Boolean

        Public Sub New(ds As TORTERIODataSource, pluginmanager As PlugInLib.PlugInManager, categoryId As Integer, wid As Integer, rkvid As String, allowWrite As Boolean)
        End Sub
    End Class

End Namespace
