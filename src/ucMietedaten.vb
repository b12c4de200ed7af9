Imports TORTERIO.XMLStructure
Imports TORTERIO.BLL

''' <summary>
''' One rental area of a property (RenreDex) with the end date of its latest tenant, read in the
''' constructor; cDatenLoad builds one per area on the worker thread.
''' </summary>
Public Class ucMietedaten

    Public Sub New(ds As TORTERIODataSource, areal_id As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Try
            Using cmd = ds.Connection.CreateCommand()
                ' date_to is yyyyMMddHHmmss text, so the latest date is also the greatest text.
                cmd.CommandText = "select areal.name, areal.""desc""," &
                    " (select max(zuw.date_to) from T_MIET_MIETER_ZUW zuw where zuw.AREAL_ID = areal.AREAL_ID) as MieterDateTo" &
                    " from t_miet_areal areal where areal.AREAL_ID = @areal_id"
                cmd.Parameters.AddWithValue("areal_id", areal_id)
                Using rd = cmd.ExecuteReader()
                    If rd.Read() Then
                        tbName.Text = rd("name").ToString
                        tbDesc.Text = rd("desc").ToString
                        If Not IsDBNull(rd("MieterDateTo")) Then
                            tbMieterBis.Text = FMCommon.ToReadableDate(FMCommon.FromX14Date(rd("MieterDateTo").ToString))
                        End If
                    End If
                End Using
            End Using
        Catch ex As Exception
            TORTERIO.LogHandler.LogError(GetType(ucMietedaten), "Fehler beim Laden der Mietdaten", ex)
        End Try
    End Sub

End Class
