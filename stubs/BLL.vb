' Stand-in for the host's business layer (TORTERIO.BLL): areas, persons, documents and the tree's
' node objects, each worked out on the database through the data source. Not the real host.
Imports System.Globalization
Imports TORTERIO.XMLStructure

Namespace TORTERIO.BLL

    Public NotInheritable Class FMCommon

        ''' <summary>Sums the query's "flaeche" column; the detail table receives the rows summed.</summary>
        Private Shared Function SumInto(ds As TORTERIODataSource, dtDetail As DataTable, sql As String, ParamArray values() As Object) As Double
            Dim dt As DataTable = ds.Query(sql, values)
            If dtDetail IsNot Nothing Then dtDetail.Merge(dt)
            Dim sum As Double = 0
            For Each r As DataRow In dt.Rows
                If Not IsDBNull(r("flaeche")) Then sum += CDbl(r("flaeche"))
            Next
            Return sum
        End Function

        ''' <summary>Net floor area: the rooms under the property, air-space rooms only when asked.</summary>
        Public Shared Function GetNettoFlaeche(ds As TORTERIODataSource, liegid As String, dtDetail As DataTable, mitLuftraum As Boolean) As Double
            Return SumInto(ds, dtDetail, "select rkv_id, flaeche from qrr_raum where starts_with(rkv_id, @p0) and (@p1 or coalesce(luftraum, 0) <> 1)", liegid, mitLuftraum)
        End Function

        Public Shared Function GetNettoFlaecheOhneNOF(ds As TORTERIODataSource, liegid As String, dtDetail As DataTable) As Double
            Return SumInto(ds, dtDetail, "select rkv_id, flaeche from qrr_raum where starts_with(rkv_id, @p0) and coalesce(nof, 0) <> 1", liegid)
        End Function

        ''' <summary>Gross floor area of the property's floors.</summary>
        Public Shared Function GetBruttoFlaeche(ds As TORTERIODataSource, liegid As String, dtDetail As DataTable) As Double
            Return SumInto(ds, dtDetail, "select rkv_id, bgf as flaeche from qrr_geschoss where starts_with(rkv_id, @p0)", liegid)
        End Function

        ''' <summary>Area of the rooms that are heated (art 1) or cooled (art 2).</summary>
        Public Shared Function GetBeheizteFlaecheByLiegID(ds As TORTERIODataSource, liegid As String, art As Integer) As Double
            Return SumInto(ds, Nothing, "select rkv_id, flaeche from qrr_raum where starts_with(rkv_id, @p0) and beheizt = @p1", liegid, art)
        End Function

        Public Shared Function GetLuftraumFlaeche(ds As TORTERIODataSource, liegid As String) As Double
            Return SumInto(ds, Nothing, "select rkv_id, flaeche from qrr_raum where starts_with(rkv_id, @p0) and luftraum = 1", liegid)
        End Function

        ''' <summary>The persons of a ";"-separated PNR list, in list order, as the given expression.</summary>
        Private Shared Function NamesFromPNRs(ds As TORTERIODataSource, pnrs As String, expression As String) As String
            Dim names As New List(Of String)
            For Each pnr As String In pnrs.Split(";"c)
                If pnr.Trim() = "" Then Continue For
                Dim r As DataRow = ds.Query("select " & expression & " as n from t_fms_person where pnr = @p0", pnr.Trim()).Rows.Cast(Of DataRow).FirstOrDefault()
                If r IsNot Nothing Then names.Add(r("n").ToString())
            Next
            Return String.Join("; ", names)
        End Function

        Public Shared Function GetIdentsFromPNRs(ds As TORTERIODataSource, pnrs As String) As String
            Return NamesFromPNRs(ds, pnrs, "ident")
        End Function

        ''' <summary>Surname and first name of each person of the list.</summary>
        Public Shared Function GetFNamVnamFromPNRs(ds As TORTERIODataSource, pnrs As String) As String
            Return NamesFromPNRs(ds, pnrs, "fnam || ' ' || vnam")
        End Function

        Public Shared Function GetIdentFromPNR(ds As TORTERIODataSource, pnr As String) As String
            Return NamesFromPNRs(ds, pnr, "ident")
        End Function

        ''' <summary>
        ''' One row per key value; the other columns of its first row are kept in order, then one
        ''' column per distinct pivot value, holding the value column.
        ''' </summary>
        Public Shared Function PivotTable(dt As DataTable, keyColumn As String, pivotColumn As String, valueColumn As String) As DataTable
            Dim result As New DataTable
            Dim kept As New List(Of String)
            For Each c As DataColumn In dt.Columns
                If String.Compare(c.ColumnName, pivotColumn, True) <> 0 AndAlso String.Compare(c.ColumnName, valueColumn, True) <> 0 Then
                    result.Columns.Add(c.ColumnName, c.DataType)
                    kept.Add(c.ColumnName)
                End If
            Next
            Dim rows As New Dictionary(Of String, DataRow)
            For Each r As DataRow In dt.Rows
                Dim key As String = r(keyColumn).ToString()
                Dim target As DataRow = Nothing
                If Not rows.TryGetValue(key, target) Then
                    target = result.NewRow()
                    For Each name As String In kept
                        target(name) = r(name)
                    Next
                    result.Rows.Add(target)
                    rows.Add(key, target)
                End If
                Dim pivot As String = r(pivotColumn).ToString()
                If Not result.Columns.Contains(pivot) Then result.Columns.Add(pivot, dt.Columns(valueColumn).DataType)
                target(pivot) = r(valueColumn)
            Next
            Return result
        End Function

        Public Shared Function FromX14Date(value As String) As Date
            Return Date.ParseExact(value, "yyyyMMddHHmmss", CultureInfo.InvariantCulture)
        End Function

        Public Shared Function FromX8Date(value As String) As Date
            Return Date.ParseExact(value, "yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

        Public Shared Function ToReadableDate(value As Date) As String
            Return value.ToString("dd.MM.yyyy")
        End Function

        ''' <summary>Adds a bound text column to the grid.</summary>
        Public Shared Sub AddTextboxColumnToDG(dg As DataGridView, name As String, header As String, dataPropertyName As String,
                                               minWidth As Integer, width As Integer, autoSize As DataGridViewAutoSizeColumnsMode,
                                               [readOnly] As Boolean, visible As Boolean, format As String, alignment As DataGridViewContentAlignment)
            Dim col As New DataGridViewTextBoxColumn With {
                .Name = name, .HeaderText = header, .DataPropertyName = dataPropertyName,
                .MinimumWidth = minWidth, .Width = Math.Max(width, minWidth), .AutoSizeMode = CType(autoSize, DataGridViewAutoSizeColumnMode),
                .ReadOnly = [readOnly], .Visible = visible}
            col.DefaultCellStyle.Format = format
            col.DefaultCellStyle.Alignment = alignment
            dg.Columns.Add(col)
        End Sub
    End Class

    Public NotInheritable Class FMPerson
        Public Shared Function GetPersonByPNR(ds As TORTERIODataSource, pnr As String) As DataTable
            Return ds.Query("select * from t_fms_person where pnr = @p0", pnr)
        End Function

        ''' <summary>The person's entry in the extended staff directory, Nothing when there is none.</summary>
        Public Shared Function GetPersonErweitertByPNR(ds As TORTERIODataSource, pnr As String) As DataRow
            Return ds.Query("select * from t_telvz_vwmitarbeitererw where id = @p0", pnr).Rows.Cast(Of DataRow).FirstOrDefault()
        End Function
    End Class

    Public NotInheritable Class FMDocuments
        ''' <summary>Adds the document category unless it is there.</summary>
        Public Shared Sub CreateCategory(ds As TORTERIODataSource, categoryId As Integer, category As String, shortName As String, providedName As String)
            ds.Query("insert into t_doc_cat (categoryid, category, shortname, providedname) select @p0, @p1, @p2, @p3 " &
                     "where not exists (select 1 from t_doc_cat where categoryid = @p0)", categoryId, category, shortName, providedName)
        End Sub

        ''' <summary>Adds the word to the category unless it is there.</summary>
        Public Shared Sub CreateWord(ds As TORTERIODataSource, categoryId As Integer, wid As Integer, word As String)
            ds.Query("insert into t_doc_wordtocat (categoryid, wid, word) select @p0, @p1, @p2 " &
                     "where not exists (select 1 from t_doc_wordtocat where categoryid = @p0 and wid = @p1)", categoryId, wid, word)
        End Sub
    End Class

End Namespace

Namespace TORTERIO.BLL.Documents

    ''' <summary>A stored document: its content, or the file it lives in.</summary>
    Public Class Document
        ''' <summary>The content kept in the database, Nothing when the document is a file.</summary>
        Public Property Data As Byte()
        ''' <summary>The document's file name (with its folder when it is a file).</summary>
        Public Property DestFile As String

        Public Sub Save(path As String)
            If Data IsNot Nothing Then
                IO.File.WriteAllBytes(path, Data)
            Else
                IO.File.Copy(DestFile, path, True)
            End If
        End Sub
    End Class

    Public NotInheritable Class DocumentHelper
        Public Shared Function LoadDocument(id As Integer, ds As TORTERIODataSource) As Document
            Dim r As DataRow = ds.Query("select * from ixdoc where id = @p0", id).Rows(0)
            Dim fileName As String = r("name").ToString() & "." & r("ext").ToString()
            Dim doc As New Document
            If IsDBNull(r("data")) Then
                doc.DestFile = IO.Path.Combine(r("path").ToString(), fileName)
            Else
                doc.Data = CType(r("data"), Byte())
                doc.DestFile = fileName
            End If
            Return doc
        End Function

        ''' <summary>Saves the document to the temp folder and opens it with its program.</summary>
        Public Shared Sub OpenDocument(id As Integer, ds As TORTERIODataSource)
            Dim doc As Document = LoadDocument(id, ds)
            Dim file As String = IO.Path.Combine(Utilites.Info.TempFolder, Guid.NewGuid().ToString() & IO.Path.GetExtension(doc.DestFile))
            doc.Save(file)
            Process.Start(file)
        End Sub

        Public Shared Function GetImageFromDatabaseDocument(ds As TORTERIODataSource, id As Integer, format As String) As Bitmap
            Dim doc As Document = LoadDocument(id, ds)
            If doc.Data Is Nothing Then Return New Bitmap(doc.DestFile)
            Using ms As New IO.MemoryStream(doc.Data), img As Image = Image.FromStream(ms)
                Return New Bitmap(img)
            End Using
        End Function
    End Class

End Namespace

Namespace TORTERIO.BLL.FmsTreeNodes

    ''' <summary>A node of the host's FMS tree, as the host publishes it.</summary>
    Public Class cFMSTreeNode
        Public Property ImageKey As String
        Public Property RKVId As String
        Public Property pid As Integer
        Public Property Values As New Dictionary(Of String, Object)
        Public Property Parent As Object
    End Class

    ''' <summary>A link node of the FMS tree: an address expression with placeholders.</summary>
    Public Class cFMSTreeLinkNode
        Public Property Expression As String
        Public Property ClassId As Integer
        Public Property RKVId As String
        Public Property Parent As Object
    End Class

End Namespace
