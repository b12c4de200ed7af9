Imports TORTERIO.XMLStructure

''' <summary>
''' One current contract of a property (RenreDex), read in the constructor; cDatenLoad builds one
''' per contract on the worker thread.
''' </summary>
Public Class ucVertragsdaten

    ''' <summary>
    ''' Fills the text boxes from one query row; when no row matches or the query fails, the boxes
    ''' keep their designer text.
    ''' </summary>
    Public Sub New(ds As TORTERIODataSource, liegid As String, autoid As Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Try
            Using cmd = ds.Connection.CreateCommand()
                ' The left joins keep the contract even without a company or rent record, and
                ' those columns then show as empty text; both the id and the first six characters
                ' of RKVID must match, or no row comes back.
                cmd.CommandText = "select doc.Typ, doc.Bezeichnung, doc.LaufzeitVon, doc.LaufzeitBis, firma.Firma," &
                    " miete.BKAkonto, miete.MietflaecheMV, miete.Kuendigungsfrist, miete.Kuendigungsfristzum" &
                    " from T_PM_DOC doc" &
                    " left join T_FIRMENVERWALTUNG firma on doc.AuftragnehmerID = firma.AutoId" &
                    " left join T_PM_DOC_MIETE miete on miete.VertragsID = doc.AutoID" &
                    " where doc.AutoID = @autoid and left(doc.RKVID, 6) = @liegid"
                cmd.Parameters.AddWithValue("autoid", autoid)
                cmd.Parameters.AddWithValue("liegid", liegid)
                Using rd = cmd.ExecuteReader()
                    ' Only the first row is used, so any further rent records of the contract are
                    ' skipped.
                    If rd.Read() Then
                        tbTyp.Text = Anzeige(rd("Typ"))
                        tbBezeichnung.Text = Anzeige(rd("Bezeichnung"))
                        tbAuftragnehmer.Text = Anzeige(rd("Firma"))
                        tbLaufzeitVon.Text = Anzeige(rd("LaufzeitVon"))
                        tbLaufzeitBis.Text = Anzeige(rd("LaufzeitBis"))
                        tbBKAkonto.Text = Anzeige(rd("BKAkonto"))
                        tbMietflaecheMV.Text = Anzeige(rd("MietflaecheMV"))
                        tbKuendigungsfrist.Text = Anzeige(rd("Kuendigungsfrist"))
                        tbKuendigungsfristzum.Text = Anzeige(rd("Kuendigungsfristzum"))
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' A failure part way leaves the earlier boxes filled, and the error is only logged.
            TORTERIO.LogHandler.LogError(GetType(ucVertragsdaten), "Fehler beim Laden der Vertragsdaten", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dates as dd.MM.yyyy, everything else as its text; DBNull gives "".
    ''' </summary>
    Private Shared Function Anzeige(value As Object) As String
        ' The time part of a date is dropped; other values use ToString under the current culture.
        If TypeOf value Is Date Then Return CDate(value).ToString("dd.MM.yyyy")
        Return value.ToString
    End Function

End Class
