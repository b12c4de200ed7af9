' Stand-in for the host's report window and document dialog (TORTERIO.BLL.DRARALIO). The report
' window is the host's renderer and is not rebuilt: this one runs the report's data sets
' (<ReportPath>/<SelectedReport>/<DataSetName>.sql) and shows them in grids. The document dialog
' lists the documents of one category and word of an id and adds files as new documents.
Imports Npgsql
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

        Public ReadOnly Property ReportPath As String
        Public ReadOnly Property ReportGroup As String
        Public ReadOnly Property Ids As String()
        Public ReadOnly Property Connection As IDbConnection
        Public ReadOnly Property FilterText As String
        Public ReadOnly Property UserName As String
        Public Property Filter As FilterScope
        Public Property SQLParameters As New Dictionary(Of String, String)
        Public Property SelectedReport As String
        Public Property SelectReportEnabled As Boolean
        ''' <summary>The tables the report shows, by data set name, after RunReport.</summary>
        Public ReadOnly Property Results As New Dictionary(Of String, DataTable)

        Private ReadOnly m_Tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Event UpdateReportDataSetEvent(sender As Object, e As UpdateReportDataSetEventArgs)

        Public Sub New(reportPath As String, reportGroup As String, ids() As String, connection As IDbConnection, filterText As String,
                       userName As String, style As ReportWindowStyle, ausgabe As EnumReportAusgabe)
            Me.ReportPath = reportPath
            Me.ReportGroup = reportGroup
            Me.Ids = ids
            Me.Connection = connection
            Me.FilterText = filterText
            Me.UserName = userName
            Text = "Bericht"
            Size = New Size(900, 600)
            Controls.Add(m_Tabs)
        End Sub

        ''' <summary>Runs each data set of the report, lets the handler change it and shows the result.</summary>
        Public Sub RunReport()
            Text = "Bericht - " & SelectedReport
            Dim folder As String = IO.Path.Combine(ReportPath, SelectedReport)
            For Each file As String In IO.Directory.GetFiles(folder, "*.sql").OrderBy(Function(f) f, StringComparer.Ordinal)
                Dim name As String = IO.Path.GetFileNameWithoutExtension(file)
                Dim sql As String = IO.File.ReadAllText(file)
                For Each p As KeyValuePair(Of String, String) In SQLParameters
                    sql = sql.Replace(p.Key, p.Value)
                Next
                Dim data As New DataTable(name)
                Using da As New NpgsqlDataAdapter(sql, CType(Connection, NpgsqlConnection))
                    da.Fill(data)
                End Using
                Dim e As New UpdateReportDataSetEventArgs With {.ReportName = SelectedReport, .DataSetName = name, .Data = data}
                RaiseEvent UpdateReportDataSetEvent(Me, e)
                Dim result As DataTable = If(e.UpdatedData, e.Data)
                Results(name) = result
                Dim page As New TabPage(name)
                page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = result})
                m_Tabs.TabPages.Add(page)
            Next
        End Sub
    End Class

    Public Class FDoc
        Inherits Form

        Public Property DocServerPath As String
        Public Property DocServerVerifyPath As String
        Public Property DocServerTimeOut As Integer
        Public Property DocServerUse As Boolean

        Private ReadOnly m_ds As TORTERIODataSource
        Private ReadOnly m_CategoryId As Integer
        Private ReadOnly m_Wid As Integer
        Private ReadOnly m_RkvId As String
        Private ReadOnly m_Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private WithEvents m_Add As New Button With {.Text = "Dokument hinzufügen...", .Dock = DockStyle.Bottom}

        Public Sub New(ds As TORTERIODataSource, pluginmanager As PlugInLib.PlugInManager, categoryId As Integer, wid As Integer, rkvid As String, allowWrite As Boolean)
            m_ds = ds
            m_CategoryId = categoryId
            m_Wid = wid
            m_RkvId = rkvid
            Text = "Dokumente " & rkvid
            Size = New Size(600, 400)
            m_Add.Enabled = allowWrite
            Controls.Add(m_Grid)
            Controls.Add(m_Add)
            LoadDocuments()
        End Sub

        Private Sub LoadDocuments()
            Dim dt As New DataTable
            Using cmd As New NpgsqlCommand("select ext.az, ext.bezeichnung, doc.name, doc.ext from ixdoc doc " &
                                           "join t_doc_ext ext on ext.docid = doc.id " &
                                           "where ext.categoryid = @c and ext.wid = @w and doc.rkvid = @r order by ext.az", m_ds.Connection)
                cmd.Parameters.AddWithValue("c", m_CategoryId)
                cmd.Parameters.AddWithValue("w", m_Wid)
                cmd.Parameters.AddWithValue("r", m_RkvId)
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            m_Grid.DataSource = dt
        End Sub

        Private Sub m_Add_Click(sender As Object, e As EventArgs) Handles m_Add.Click
            Using dlg As New OpenFileDialog
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                AddDocument(dlg.FileName)
            End Using
            LoadDocuments()
        End Sub

        ''' <summary>Stores the file as a new document of the category and word, numbered after the last (the first "00").</summary>
        Public Sub AddDocument(fileName As String)
            Dim name As String = IO.Path.GetFileNameWithoutExtension(fileName)
            Using cmd As NpgsqlCommand = m_ds.Connection.CreateCommand()
                cmd.CommandText =
                    "with doc as (insert into ixdoc (rkvid, rkv, name, label, ext, data) values (@r, 'RKV', @n, @n, @e, @d) returning id) " &
                    "insert into t_doc_ext (docid, categoryid, wid, rkv_id, az, bezeichnung) " &
                    "select doc.id, @c, @w, @r, lpad((coalesce((select max(az::int) from t_doc_ext where categoryid = @c and wid = @w and rkv_id = @r), -1) + 1)::text, 2, '0'), @n from doc"
                cmd.Parameters.AddWithValue("r", m_RkvId)
                cmd.Parameters.AddWithValue("n", name)
                cmd.Parameters.AddWithValue("e", IO.Path.GetExtension(fileName).TrimStart("."c))
                cmd.Parameters.AddWithValue("d", IO.File.ReadAllBytes(fileName))
                cmd.Parameters.AddWithValue("c", m_CategoryId)
                cmd.Parameters.AddWithValue("w", m_Wid)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

End Namespace
