' Builds SQL text for one property id, runs it against the data source ds and returns report
' figures: counts of rooms, occupancy, cost centres, cleaning, parking, doors, cylinders and
' lifts, yes/no flags, and DataTables of property, object, cadastral, contract and price data.
' Every method is Shared, takes ds, places the id inside the query with single quotes doubled, and
' returns either the cnt or flag column of the first row or the whole result. Most count queries
' compare the first six characters of an id column with the id, so a six-character property id is
' expected. Failures are caught and either logged through LogError or shown in a message box,
' after which a default value comes back. GetVSTFlaechen feeds GetDatenLiegenschaft and
' GetObjekteIDsByLiegIDSelviVo, which turn its two area sums into a percentage.
Imports TORTERIO.XMLStructure
Imports TORTERIO.LogHandler
Imports TORTERIO.BLL

''' <summary>
''' Holds Shared query methods and two category constants; callers use the class name and pass a
''' data source to each call, and none of the Shared methods reads instance state.
''' </summary>
Public Class DBLayer
    Dim m_pluginmanager As TORTERIO.PlugInLib.PlugInManager

    ''' <summary>
    ''' Category id passed to both FMDocuments calls in AddDocCat, so the word is created with the
    ''' same category id as the category.
    ''' </summary>
    Public Const DOC_CAT As Integer = 1755
    ''' <summary>
    ''' Word id handed to CreateWord together with DOC_CAT.
    ''' </summary>
    Public Const DOC_WID_ITEM As Integer = 10

    ''' <summary>
    ''' Creates the category first and then the word with the same DOC_CAT; all values passed are
    ''' fixed, so every call sends identical arguments.
    ''' </summary>
    Public Shared Sub AddDocCat(ByVal ds As TORTERIODataSource)
        TORTERIO.BLL.FMDocuments.CreateCategory(ds, DOC_CAT,
          "LiegenschaftUebersicht",
           "LIEGENSCHAFTSUEBERSICHT", "LiegenschaftUebersicht")

        TORTERIO.BLL.FMDocuments.CreateWord(ds, DOC_CAT, DOC_WID_ITEM,
            "LIEGENSCHAFTSUEBERSICHT")

    End Sub

    ''' <summary>
    ''' Counts the rooms in QRR_RAUM whose rkv_id begins with LiegID. The IN list holds the single
    ''' quoted id and is compared with the first six characters, so an id of any other length never
    ''' matches; for example LiegID "000123" counts every room whose id starts with 000123. The
    ''' GROUP BY yields at most one row; with no rooms there is no row, no Return runs, and the
    ''' Double result is the default 0.
    ''' </summary>
    Public Shared Function GetDatenRaum(ByVal ds As TORTERIODataSource, LiegID As String) As Double

        Try
            Dim query As String
            query = ""
            'Raume====
            query = query & "select LEFT(QRR_RAUM.RKV_ID,6) as liegid, 'ROOM_ALL' as Themenbereich,COUNT(qrr_raum.rkv_id) as cnt" & vbNewLine
            query = query & " from QRR_RAUM" & vbNewLine
            ' Doubling single quotes keeps the id inside its string literal: O'x is written as
            ' 'O''x', so the IN list always has exactly one entry.
            query = query & " where left(QRR_RAUM.rkv_id,6) in ('" & Replace(LiegID, "'", "''") & "')" & vbNewLine
            query = query & " group by left(QRR_RAUM.rkv_id,6)" & vbNewLine

            ' GetFirstRow gives the first result row; the IsNot Nothing check covers the empty
            ' result when no room matches.
            Dim drwRaume As DataRow = ds.GetFirstRow(query)
            If drwRaume IsNot Nothing Then
                Return CType(drwRaume("cnt"), Double)
            End If

        Catch ex As Exception
            ' After logging, control reaches End Function, so a failed query also returns 0 and
            ' looks the same to the caller as a property without rooms.
            LogError(GetType(DBLayer), "Fehler beim Laden der Räume", ex)
        End Try
    End Function
    ''' <summary>
    ''' Counts occupied rooms of the property. Each room is left-joined to its area assignments with
    ''' BER_ID 1 and to its person assignments; COUNT takes the person assignment's rkv_id, falls
    ''' back to the area assignment's, and skips rooms that have neither because both are null. The
    ''' count is over joined rows, not distinct rooms, so a room with two person assignments adds 2.
    ''' No row or an error gives the default 0.
    ''' </summary>
    Public Shared Function GetDatenRaumBelegt(ByVal ds As TORTERIODataSource, LiegID As String) As Double

        Try
            Dim query As String

            query = "select left(qrr_raum.rkv_id,6) as liegid,'Beleg',count( case when dbr.rkv_id is null then gb.rkv_id else dbr.rkv_id end ) as cnt  " & vbNewLine
            query = query & "from qrr_raum " & vbNewLine
            ' The 1=GB.BER_ID test sits in the join condition, so rooms without such an area row
            ' stay in the result with null GB columns instead of being dropped.
            query = query & "LEFT JOIN t_fm_belegflaeche AS GB ON qrr_raum.RKV_ID = gb.rkv_id and 1=GB.BER_ID" & vbNewLine
            query = query & "left join t_fm_version as versgb on gb.vers_id=versgb.id" & vbNewLine
            query = query & "left join t_fm_belegpers_raum as DBR ON qrr_raum.RKV_ID = DBR.rkv_id" & vbNewLine
            query = query & "left join t_fm_version as versdb on  dbr.version_id = versdb.id" & vbNewLine
            query = query & "where left(qrr_Raum.rkv_id,6) in ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            ' A null bestand passes, which keeps rooms whose join found no version or no
            ' assignment at all; only rows linked to a version with bestand 0 are removed.
            query = query & "and (versdb.bestand <> 0 or versdb.bestand is null)" & vbNewLine
            query = query & "and (versgb.bestand <> 0 or versgb.bestand is null)" & vbNewLine
            query = query & "group by left(qrr_Raum.rkv_id,6) " & vbNewLine
            Dim drwRaume As DataRow = ds.GetFirstRow(query)
            If drwRaume IsNot Nothing Then
                Return CType(drwRaume("cnt"), Double)
            End If

        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Räume(Belegt)", ex)
        End Try
    End Function
    ''' <summary>
    ''' Counts distinct rkv_id values in t_fm_belegkosten that also exist in QRR_RAUM and start with
    ''' LiegID. DISTINCT makes several cost rows for one room count once: rooms A, A, B give 2. No
    ''' row or an error returns the default 0.
    ''' </summary>
    Public Shared Function GetDatenKostenstelle(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Kostenstellen====

            query = ""
            query = query & "select " & vbNewLine
            query = query & vbTab & "left(t_fm_belegkosten.rkv_id,6),'Kosten', count(distinct(t_fm_belegkosten.rkv_id)) as cnt  " & vbNewLine
            query = query & vbTab & "from t_fm_belegkosten" & vbNewLine
            query = query & vbTab & "left join t_fm_version " & vbTab & "on t_fm_version.id = t_fm_belegkosten.vers_id " & vbNewLine
            ' This bestand test only limits which version joins; the WHERE clause repeats it, so
            ' cost rows without a version or with bestand 0 are excluded either way.
            query = query & vbTab & "and t_fm_version.bestand <> 0 " & vbNewLine
            query = query & " inner join  qrr_raum on qrr_raum.rkv_id=t_fm_belegkosten.rkv_id" & vbNewLine
            query = query & vbTab & "where left(t_fm_belegkosten.rkv_id,6) in ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            query = query & "  and t_fm_version.bestand <> 0 " & vbNewLine
            query = query & vbTab & "group by left(t_fm_belegkosten.rkv_id,6)" & vbNewLine

            Dim drwKostenstellen As DataRow = ds.GetFirstRow(query)
            If drwKostenstellen IsNot Nothing Then
                Return CType(drwKostenstellen("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Kostenstellen", ex)
        End Try

    End Function
    ''' <summary>
    ''' Counts cleaning rows, not distinct rooms, for rooms of the property that exist in QRR_RAUM,
    ''' have a version with bestand not 0 and a reinber_id other than 0. No row or an error returns
    ''' the default 0.
    ''' </summary>
    Public Shared Function GetDatenReinigung(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Reinigung==========
            query = ""
            query = query & "select " & vbNewLine
            query = query & vbTab & "left(t_fm_Reinigung.rkv_id,6),'Reinigung',count(t_fm_Reinigung.rkv_id) as cnt  " & vbNewLine
            query = query & vbTab & "from t_fm_Reinigung " & vbNewLine
            query = query & vbTab & "left join t_fm_version " & vbTab & "on t_fm_version.id = t_fm_Reinigung.vers_id" & vbNewLine
            query = query & vbTab & vbTab & "and t_fm_version.bestand <> 0 " & vbTab & vbNewLine
            query = query & " inner join  qrr_raum on qrr_raum.rkv_id=convert(varchar(100),t_fm_Reinigung.rkv_id)" & vbNewLine
            ' charindex('F', rkv_id)=0 drops every cleaning row whose id contains an F anywhere,
            ' lower-case too under a case-insensitive collation; the rkv_id was converted to
            ' varchar(100) for the room join above.
            query = query & vbTab & "where left(t_fm_Reinigung.rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "') and t_fm_version.bestand <> 0 and reinber_id <> 0 and charindex('F',t_fm_Reinigung.rkv_id)=0" & vbTab & vbNewLine
            query = query & vbTab & "group by left(t_fm_Reinigung.rkv_id,6)" & vbNewLine
            Dim drwReinigung As DataRow = ds.GetFirstRow(query)
            If drwReinigung IsNot Nothing Then
                Return CType(drwReinigung("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Reinigung", ex)
        End Try

    End Function
    ''' <summary>
    ''' Counts rooms with an area assignment of ber_id 3 whose BELEG_ID is not -1 and whose version
    ''' has bestand not 0. Because these tests are in WHERE, rooms without a matching assignment and
    ''' version drop out although the joins are LEFT joins. Each matching assignment row adds one,
    ''' so a room with two such rows counts 2. No row or an error returns 0.
    ''' </summary>
    Public Shared Function GetDatenFlaechenzuweisung(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Flächenzuweisung==========
            query = ""
            query = query & "select " & vbNewLine
            query = query & vbTab & "left(qrr_raum.rkv_id,6),'Flaeche',count(qrr_raum.rkv_id) as cnt  " & vbNewLine
            query = query & vbTab & vbTab & "from qrr_raum" & vbNewLine
            query = query & vbTab & "left join t_fm_Belegflaeche on t_fm_Belegflaeche.rkv_id = qrr_raum.rkv_id " & vbNewLine
            query = query & vbTab & "left join t_fm_version " & vbTab & "on t_fm_version.id = t_fm_Belegflaeche.vers_id and t_fm_version.bestand <> 0 " & vbNewLine
            query = query & vbTab & "where left(qrr_raum.rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            ' t_fm_version.rkv_id = left(qrr_raum.rkv_id,6) requires the version to carry the
            ' room's own six-character property prefix, so a version of another property does not
            ' count.
            query = query & vbTab & "And t_fm_belegflaeche.ber_id = 3 and t_fm_version.bestand <> 0    and t_fm_Belegflaeche.BELEG_ID <> -1 and t_fm_version.rkv_id = left(qrr_raum.rkv_id,6)" & vbNewLine
            query = query & vbTab & "group by left(qrr_raum.rkv_id,6)" & vbNewLine
            Dim drwFlaechenzuweisung As DataRow = ds.GetFirstRow(query)
            If drwFlaechenzuweisung IsNot Nothing Then
                Return CType(drwFlaechenzuweisung("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Flächenzuweisung", ex)
        End Try

    End Function
    ''' <summary>
    ''' Counts open rows (end_date null) in t_items_area with gewerk_id 120 or 188 for the property;
    ''' count(id) skips rows with null id. No row or an error returns 0.
    ''' </summary>
    Public Shared Function GetDatenParkplatzGesamt(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Parkplätze===============
            query = ""

            'Gesamt
            query = query & vbTab & "select" & vbNewLine
            query = query & vbTab & "left(rkv_id,6),'ParkGesamt', count(id) as cnt " & vbNewLine
            query = query & vbTab & vbTab & "from t_items_area" & vbNewLine
            ' The OR is enclosed in parentheses; since AND binds tighter, without them the
            ' end_date and property filters would apply only to the 188 branch.
            query = query & vbTab & "where (gewerk_id =120 or gewerk_id = 188 ) and end_date is null  and left(rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "')" & vbNewLine
            query = query & vbTab & "group by left(rkv_id,6)" & vbNewLine
            Dim drwParkplaetze As DataRow = ds.GetFirstRow(query)
            If drwParkplaetze IsNot Nothing Then
                Return CType(drwParkplaetze("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Parkpätze(Gesamt)", ex)
        End Try

    End Function
    ''' <summary>
    ''' Counts distinct parking numbers marked pfrei=0 with pnum above 0, on versions with bestand
    ''' not 0. Two rows for number 5 count once; pnum 0 or negative never counts. No row or an error
    ''' returns 0.
    ''' </summary>
    Public Shared Function GetDatenParkplatzBelegt(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try

            Dim query As String

            'Parkplätze===============
            query = ""

            'Belegt (nicht frei)
            query = query & "select " & vbNewLine
            query = query & vbTab & "left(t_fm_parkplatz.rkv_id,6),'Parkplatz',count(distinct pnum) as cnt" & vbNewLine
            query = query & vbTab & vbTab & "from t_fm_parkplatz " & vbNewLine
            query = query & vbTab & "left join t_fm_version " & vbTab & "on t_fm_version.id = t_fm_parkplatz.version_id" & vbNewLine
            ' The bestand test appears in both the join and the WHERE clause, so parking rows
            ' without a version are excluded.
            query = query & vbTab & "and t_fm_version.bestand <> 0 " & vbTab & "where left(t_fm_parkplatz.rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "') and t_fm_version.bestand <> 0 " & vbTab & vbNewLine
            query = query & vbTab & "and t_fm_parkplatz.pfrei=0 and t_fm_parkplatz.pnum>0" & vbTab & vbNewLine
            query = query & vbTab & "group by left(t_fm_parkplatz.rkv_id,6)" & vbNewLine
            Dim drwParkplaetzeBelegt As DataRow = ds.GetFirstRow(query)
            If drwParkplaetzeBelegt IsNot Nothing Then
                Return CType(drwParkplaetzeBelegt("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Parkplätze Belegt", ex)
        End Try
    End Function
    ''' <summary>
    ''' Counts open t_items_area rows with gewerk_id 47 for the property, one per row; no row or an
    ''' error returns 0.
    ''' </summary>
    Public Shared Function GetDatenTueren(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String


            'Türen==========
            query = ""
            query = query & vbTab & "select " & vbNewLine
            query = query & vbTab & "left(rkv_id,6),'TuerGesamt',count(id) as cnt  " & vbNewLine
            query = query & vbTab & "from t_items_area " & vbNewLine
            query = query & vbTab & "where gewerk_id =47 and end_date is null  and left(rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            query = query & vbTab & "group by left(rkv_id,6)" & vbNewLine
            Dim drwTueren As DataRow = ds.GetFirstRow(query)
            If drwTueren IsNot Nothing Then
                Return CType(drwTueren("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Türen", ex)
        End Try
    End Function
    ''' <summary>
    ''' Counts rows in t_schlm_zuweisung_tuer_sonst whose tuer_id starts with LiegID, with no date
    ''' or version filter, so every stored assignment row counts. No row or an error returns 0.
    ''' </summary>
    Public Shared Function GetDatenZylinder(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Zylinder=================
            query = ""
            query = query & "select" & vbNewLine
            query = query & vbTab & "left(t_schlm_zuweisung_tuer_sonst.tuer_id,6),'Zylinder',count(tuer_id) as cnt " & vbNewLine
            query = query & vbTab & "from t_schlm_zuweisung_tuer_sonst " & vbNewLine
            query = query & vbTab & "where left(t_schlm_zuweisung_tuer_sonst.tuer_id,6) in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            query = query & vbTab & "group by left(t_schlm_zuweisung_tuer_sonst.tuer_id,6)" & vbNewLine
            Dim drwZylinder As DataRow = ds.GetFirstRow(query)
            If drwZylinder IsNot Nothing Then
                Return CType(drwZylinder("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Zylinder", ex)
        End Try
    End Function
    ''' <summary>
    ''' Counts distinct rkv_id values among open t_items_point rows with gewerk_id 70, so several
    ''' rows on one id count once. No row or an error returns 0.
    ''' </summary>
    Public Shared Function GetDatenAufzugGesamt(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Aufzüge=================
            query = ""
            query = query & "select " & vbNewLine
            query = query & vbTab & "left(rkv_id,6),'AufzugGesamt',count(distinct(rkv_id)) as cnt " & vbNewLine
            query = query & vbTab & "from t_items_point where gewerk_id =70  and end_date is null  and left(rkv_id,6) in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            query = query & vbTab & "group by left(rkv_id,6)" & vbNewLine
            Dim drwAufzugGesamt As DataRow = ds.GetFirstRow(query)
            If drwAufzugGesamt IsNot Nothing Then
                Return CType(drwAufzugGesamt("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Aufzüge", ex)
        End Try
    End Function

    ''' <summary>
    ''' Matches lieg_id exactly rather than by prefix and counts non-null lift_id values in
    ''' t_aufzug, duplicates included. No row or an error returns 0.
    ''' </summary>
    Public Shared Function GetDatenAufzugZugewiesen(ByVal ds As TORTERIODataSource, LiegID As String) As Double
        Try
            Dim query As String

            'Aufzüge=================
            query = ""

            query = query & "select" & vbNewLine
            query = query & vbTab & "lieg_id,'Aufzug',count(lift_id) as cnt " & vbNewLine
            query = query & vbTab & "from t_aufzug" & vbNewLine
            query = query & vbTab & "where lieg_id in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            query = query & vbTab & "group by lieg_id" & vbNewLine

            Dim drwAufzug As DataRow = ds.GetFirstRow(query)
            If drwAufzug IsNot Nothing Then
                Return CType(drwAufzug("cnt"), Double)
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Aufzüge zugewiesen", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the Unterscheidung text of the first t_brandschutz row for the property. The outer
    ''' FROM applies the same filter as the subquery, so whenever a row comes back the count is
    ''' above 0 and the text is 'Ja'; with no row, or on error, String.Empty is returned.
    ''' </summary>
    Public Shared Function GetDatenBrandschutzplan(ByVal ds As TORTERIODataSource, LiegID As String) As String
        Try
            Dim query As String

            query = ""
            query = query & vbTab & "select " & vbNewLine
            query = query & vbTab & "liegid,'Brandschutz',case when (select count(liegid) as cntbrand from t_brandschutz where liegid in  ('" & Replace(LiegID, "'", "''") & "') )> 0" & vbNewLine
            query = query & vbTab & "then 'Ja' else 'Nein' end as Unterscheidung" & vbNewLine
            query = query & vbTab & "from t_brandschutz where liegid in  ('" & Replace(LiegID, "'", "''") & "') " & vbNewLine
            Dim drwBrandschutz As DataRow = ds.GetFirstRow(query)
            If drwBrandschutz IsNot Nothing Then
                Return drwBrandschutz("unterscheidung").ToString
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Brandschutzpläne", ex)
        End Try
        Return String.Empty
    End Function
    ''' <summary>
    ''' Answers "Ja" when t_doc_ext has any row with categoryid 701 and wid 440 whose rkv_id starts
    ''' with LiegID, otherwise "Nein"; here the six-character prefix is compared with =. An error is
    ''' logged and String.Empty comes back, which callers can tell apart from both answers.
    ''' </summary>
    Public Shared Function GetDatenBrandschutzplanSelviVo(ByVal ds As TORTERIODataSource, LiegID As String) As String
        Try
            Dim query As String

            query = ""
            query = query & vbTab & "select " & vbNewLine
            query = query & vbTab & "categoryid from t_doc_ext " & vbNewLine
            query = query & vbTab & "where categoryid=701 and wid=440" & vbNewLine
            query = query & "and left(rkv_id,6)= '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            If ds.RunQuery(query).Rows.Count = 0 Then
                Return "Nein"
            Else
                Return "Ja"
            End If
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Brandschutzpläne", ex)
        End Try
        Return String.Empty
    End Function
    ''' <summary>
    ''' Loads the property row and completes it for a report: an address built in SQL, parcel and
    ''' entry numbers, total parcel area, district names, the net area from FMCommon.GetNettoFlaeche
    ''' and, for one customer key, the traffic-area percentage. Added columns are filled only on row
    ''' 0; the table is returned even when no property row exists, and Nothing comes back only after
    ''' a logged error.
    ''' </summary>
    Public Shared Function GetDatenLiegenschaft(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String

            ' The address is joined with +, so under SQL Server's default null handling a null
            ' street, number, postcode or town makes the whole anschrift null. Nettoflaeche starts
            ' as an empty string column and receives the formatted net area below.
            query = "select *,strasse + ' ' + hausnr + ', ' + plz + ' ' + ort as anschrift,'' as Nettoflaeche,liegwidmung from t_liegenschaft where liegid='" & Replace(LiegID, "'", "''") & "'"
            Dim dtLieg As DataTable = ds.RunQuery(query)
            ' These columns are appended to the query result and stay DBNull until filled below.
            dtLieg.Columns.Add("EZ")
            dtLieg.Columns.Add("GRSTNR")
            dtLieg.Columns.Add("GRSTFlaeche")

            dtLieg.Columns.Add("Bezname")
            dtLieg.Columns.Add("Gemname")
            dtLieg.Columns.Add("BezGem")
            dtLieg.Columns.Add("KGName")
            dtLieg.Columns.Add("KGNr")
            dtLieg.Columns.Add("VSTLieg")

            query = ""
            query = query & "SELECT " & vbNewLine
            query = query & "T_LIEG_ZUW_GRST.LIEGID, " & vbNewLine
            query = query & "T_LIEG_ZUW_GRST.GSTNR, " & vbNewLine
            query = query & "T_LIEG_ZUW_GRST.EZNR, " & vbNewLine
            query = query & "T_LIEG_ZUW_GRST.KGNR, " & vbNewLine
            query = query & "T_LIEG_ZUW_GRST.INVERKAUF, " & vbNewLine
            query = query & "LDB_TABEZ.BEZNAME, LDB_TAGEM.GEMNAME, " & vbNewLine
            query = query & "RTrim(LDB_TABEZ.BEZNAME) + '/' + RTrim(LDB_TAGEM.GEMNAME) AS BEZGEM, " & vbNewLine
            query = query & "RTrim(LDB_TBLKG.KGNR) + '/' + RTrim(LDB_TBLKG.KGBEZ) AS KGKG, RTrim(LDB_TBLKG.KGBEZ) as kgname,RTrim(LDB_TBLKG.KGNR) as kgnr, " & vbNewLine
            ' Per-parcel figures come from the derived table T_AbschnittAnz joined back on KGNR,
            ' GSTNR and EZNR; district and municipality names come through inner joins, so a
            ' parcel whose KGNR has no entry there drops out of the result.
            query = query & "T_AbschnittAnz.AbschnittAnz, T_AbschnittAnz.SumFLAECHE" & vbNewLine
            query = query & "FROM " & vbNewLine
            query = query & "(T_LIEG_ZUW_GRST INNER JOIN " & vbNewLine
            query = query & "((LDB_TBLKG INNER JOIN LDB_TABEZ " & vbNewLine
            query = query & "ON (LDB_TBLKG.BDLNR = LDB_TABEZ.BDLNR) AND (LDB_TBLKG.BEZNR = LDB_TABEZ.BEZNR)) " & vbNewLine
            query = query & "INNER JOIN LDB_TAGEM " & vbNewLine
            query = query & "ON (LDB_TBLKG.GEMNR = LDB_TAGEM.GEMNR) AND (LDB_TBLKG.BEZNR = LDB_TAGEM.BEZNR) AND (LDB_TBLKG.BDLNR = LDB_TAGEM.BDLNR)) ON T_LIEG_ZUW_GRST.KGNR = LDB_TBLKG.KGNR) " & vbNewLine
            query = query & "INNER JOIN " & vbNewLine
            query = query & "" & vbNewLine
            query = query & "(SELECT T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR, T_LIEG_ZUW_GRST.EZNR, " & vbNewLine
            query = query & "Count(LDB_TBLBenuetzAbschn.GSTNR) AS AbschnittAnz, " & vbNewLine
            ' Non-numeric FLAECHE values add 0 to the sum; parcels with no use sections still
            ' yield a row through the LEFT JOIN with count 0.
            query = query & "Sum('0' + CASE IsNumeric(LDB_TBLBenuetzAbschn.FLAECHE) WHEN 1 THEN LDB_TBLBenuetzAbschn.FLAECHE ELSE 0 END) AS SumFLAECHE" & vbNewLine
            query = query & "FROM T_LIEG_ZUW_GRST LEFT JOIN LDB_TBLBenuetzAbschn " & vbNewLine
            query = query & "ON (T_LIEG_ZUW_GRST.GSTNR = LDB_TBLBenuetzAbschn.GSTNR) AND (T_LIEG_ZUW_GRST.EZNR = LDB_TBLBenuetzAbschn.EZNR) AND (T_LIEG_ZUW_GRST.KGNR = LDB_TBLBenuetzAbschn.KGNR)" & vbNewLine
            query = query & "WHERE T_LIEG_ZUW_GRST.LIEGID='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query = query & "GROUP BY T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR, T_LIEG_ZUW_GRST.EZNR" & vbNewLine
            query = query & ") AS T_AbschnittAnz " & vbNewLine
            query = query & "" & vbNewLine
            query = query & "ON (T_LIEG_ZUW_GRST.GSTNR = T_AbschnittAnz.GSTNR) AND (T_LIEG_ZUW_GRST.EZNR = T_AbschnittAnz.EZNR) AND (T_LIEG_ZUW_GRST.KGNR = T_AbschnittAnz.KGNR)" & vbNewLine
            query = query & "WHERE T_LIEG_ZUW_GRST.LIEGID='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query = query & "ORDER BY T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR;" & vbNewLine
            Dim dtKG As DataTable = ds.RunQuery(query)
            Dim ezs As String = ""
            Dim grstnrs As String = ""
            Dim grstvonliegenschaft As Double
            For Each drw As DataRow In dtKG.Rows
                ' Each id is added once and followed by "; ". Example: GSTNR rows 12, 12, 34
                ' give "12; 34; ". The check looks for the whole id, between "; " and ';', in
                ' the text built so far, so 12 after 112 is still added.
                If Not ("; " & grstnrs).Contains("; " & drw("GSTNR") & ";") Then
                    grstnrs &= drw("GSTNR") & "; "
                End If
                If Not ("; " & ezs).Contains("; " & drw("EZNR") & ";") Then
                    ezs &= drw("EZNR") & "; "
                End If
                ' Adds each row's summed section area, e.g. rows for parcels 12 (300) and 34 (200)
                ' give 500; a parcel listed in several rows is added each time, unlike the
                ' deduplicated text lists.
                grstvonliegenschaft += drw("SumFLAECHE")
            Next
            If dtLieg.Rows.Count > 0 Then
                dtLieg.Rows(0)("EZ") = ezs
                dtLieg.Rows(0)("GRSTNR") = grstnrs
                ' N0 rounds to whole units with the current culture's group separator, e.g. 1234.6
                ' becomes "1,235 m²" under an English culture.
                dtLieg.Rows(0)("GRSTFlaeche") = Format(grstvonliegenschaft, "N0") & " m²"

                ' District, municipality and cadastral names are taken from the first parcel row
                ' only, in KGNR, GSTNR order.
                If dtKG.Rows.Count > 0 Then
                    dtLieg.Rows(0)("bezname") = dtKG.Rows(0)("bezname")
                    dtLieg.Rows(0)("gemname") = dtKG.Rows(0)("gemname")
                    dtLieg.Rows(0)("bezgem") = dtKG.Rows(0)("bezgem")
                    dtLieg.Rows(0)("kgname") = dtKG.Rows(0)("kgname")
                    dtLieg.Rows(0)("kgnr") = dtKG.Rows(0)("kgnr")
                End If
                ' dtFlachen is only passed to GetNettoFlaeche; nothing here reads it afterwards.
                Dim dtFlachen As New DataTable

                ' The net area is formatted with two decimals before it is stored as text.
                dtLieg.Rows(0)("Nettoflaeche") = FormatNumber(FMCommon.GetNettoFlaeche(ds, LiegID, dtFlachen, False), 2)
            End If
            ' Only for the customer key compared here is the traffic-area share computed; for
            ' others VSTLieg stays DBNull. LiegLoader.m_Kunde must not be Nothing, because ToLower
            ' is called on it.
            If dtLieg.Rows.Count > 0 AndAlso LiegLoader.m_Kunde.ToLower = "selvivo" Then
                Dim dtVST As DataTable = GetVSTFlaechen(ds, LiegID)
                If dtVST IsNot Nothing Then
                    ' GetVSTFlaechen returns a table only when it has rows, so Rows(0) exists
                    ' here; an empty flaecheVST means no room with r_vst was found. Worked example
                    ' for the formula: flaecheGes 500 and flaecheVST 100 give (500-100)/500*100 =
                    ' 80.00.
                    If dtVST.Rows(0)("flaecheVST").ToString <> String.Empty Then
                        'Verkehrsflächen
                        'Formel: (U-V)/U*100
                        'gesamtfläche abzüglich verkehrsfläche / gesamtfläche * 100
                        dtLieg.Rows(0)("VSTLieg") = FormatNumber(((dtVST.Rows(0)("flaecheGes") - dtVST.Rows(0)("flaecheVST")) / dtVST.Rows(0)("flaecheGes")) * 100, 2)
                    Else
                        ' Without any traffic area the column gets an empty string rather than a
                        ' percentage.
                        dtLieg.Rows(0)("VSTLieg") = ""
                    End If
                Else
                    ' Also empty when GetVSTFlaechen returned Nothing, which happens after its own
                    ' logged error.
                    dtLieg.Rows(0)("VSTLieg") = ""
                End If

            End If

            Return dtLieg
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try
        ' Reached only after the Catch has logged the error.
        Return Nothing
    End Function
    ''' <summary>
    ''' Lists the property's objects with a display name "bez (objid)", an address from the object's
    ''' street and number plus the property's postcode and town, and the responsible-person fields,
    ''' then turns four person-number fields into idents via FMCommon.GetIdentsFromPNRs. Because of
    ''' the LEFT JOIN a property with no objects still returns one row whose object columns are
    ''' null. Errors are logged and Nothing returned.
    ''' </summary>
    Public Shared Function GetObjekteIDsByLiegID(ByVal ds As TORTERIODataSource, ByVal LiegID As String, ByVal OrderBy As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "select lieg.liegid,obj.objid,bez + ' (' + objid + ')' as bez,obj.STRASSE + ' ' + obj.HAUSNR + ', ' + lieg.PLZ + ' ' + lieg.Ort as adresse" & vbNewLine
            query = query & ",DenkmalGeschuetzt,Sicherheitsbeauftragter,Errichtungsjahr,MANAGEMENT_INT,BETR_HOCHBAU,schnee_firma,SCHNEE_ANSPRECH,medtechn,betr_haustech,'' as IdentObjektIntern,'' as IdentHochbau,'' as IdentHKLS,'' as IdentElektro" & vbNewLine
            query = query & ",nutz as Nutzung,errichtungsjahr" & vbNewLine
            query = query & "from t_liegenschaft lieg" & vbNewLine
            query = query & "left join t_objekt obj on obj.LIEGID = lieg.LIEGID" & vbNewLine
            ' OrderBy is appended as raw SQL, not quoted, so the caller must pass a valid ORDER BY
            ' list such as "objid"; an empty string leaves "order by" without columns and the
            ' query fails into the Catch.
            query = query & "where lieg.liegid='" & Replace(LiegID, "'", "''") & "' order by " & OrderBy & vbNewLine
            Dim dtObj As DataTable = ds.RunQuery(query)
            ' Each non-null person field fills its matching Ident column: MANAGEMENT_INT to
            ' IdentObjektIntern, BETR_HOCHBAU to IdentHochbau, medtechn to IdentElektro,
            ' BETR_HAUSTECH to IdentHKLS; null fields keep the empty string from the query.
            For Each drw As DataRow In dtObj.Rows
                If Not IsDBNull(drw("MANAGEMENT_INT")) Then
                    drw("IdentObjektIntern") = FMCommon.GetIdentsFromPNRs(ds, drw("MANAGEMENT_INT").ToString)
                End If
                If Not IsDBNull(drw("BETR_HOCHBAU")) Then
                    drw("IdentHochbau") = FMCommon.GetIdentsFromPNRs(ds, drw("BETR_HOCHBAU").ToString)
                End If

                If Not IsDBNull(drw("medTechn")) Then
                    drw("IdentElektro") = FMCommon.GetIdentsFromPNRs(ds, drw("medTechn").ToString)
                End If
                If Not IsDBNull(drw("BETR_HAUSTECH")) Then
                    drw("IdentHKLS") = FMCommon.GetIdentsFromPNRs(ds, drw("BETR_HAUSTECH").ToString)
                End If

            Next

            Return dtObj
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Objektdaten.", ex)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Object list for one customer key: no ORDER BY parameter, names instead of idents via
    ''' GetFNamVnamFromPNRs, extra owner, administration and maintenance columns, a level count
    ''' Ebene, the latest Baujahr as SanJahr, and a per-object traffic-area percentage in vst.
    ''' Errors are logged and Nothing returned.
    ''' </summary>
    Public Shared Function GetObjekteIDsByLiegIDSelviVo(ByVal ds As TORTERIODataSource, ByVal LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "select lieg.liegid,obj.objid,bez  as bez,obj.STRASSE + ' ' + obj.HAUSNR  as adresse" & vbNewLine
            query = query & ",DenkmalGeschuetzt,Sicherheitsbeauftragter,Errichtungsjahr,MANAGEMENT_INT,Management_EXT,BETR_HOCHBAU,schnee_firma,SCHNEE_ANSPRECH,medtechn,betr_haustech,'' as IdentObjektIntern,'' as IdentHochbau,'' as IdentHKLS,'' as IdentElektro" & vbNewLine
            query = query & ",nutz as Nutzung,'' as IdentObjektExtern,obj.eigentuemer,eigentumtext,verwaltung,instandhaltung,verwaltungtext,instandhaltungtext" & vbNewLine
            ' Ebene counts fmsProject rows of ClassId 4 whose key starts with the property id and
            ' has the object id at characters 8 to 10; keys ending in "-DD" plus one more
            ' character are left out.
            query = query & ",(select count(*) from fmsProject where ClassId = 4 and left(RKV_KEY,6) = lieg.LIEGID and SUBSTRING(rkv_key,8,3)= obj.OBJID and RKV_KEY  not like '%-DD_') as Ebene" & vbNewLine
            query = query & ",lieg.strasse_1,lieg.hausnr_1,lieg.anmerkung,obj.BETREUUNG_EXT,'' as vst, obj.Behindertengerecht as NrInfo, obj.Behindertengerecht_Bemerkung as NrInfo_Bemerkung," & vbNewLine
            ' top(1) ordered by Baujahr desc picks the newest year; with no t_OBJEKT_BT row
            ' SanJahr is null.
            query = query & "(Select top(1) Baujahr as SanJahr from t_OBJEKT_BT objbt where objbt.LIEGID = obj.LIEGID and objbt.OBJID = obj.OBJID order by Baujahr desc) as SanJahr" & vbNewLine
            query = query & "from t_liegenschaft lieg" & vbNewLine
            query = query & "left join t_objekt obj on obj.LIEGID = lieg.LIEGID" & vbNewLine
            ' Only objects whose OBJID starts with "00" are listed, and the eigentuemer test also
            ' drops objects with a null owner, since <> on null is not true; a property without
            ' objects therefore returns no rows, unlike GetObjekteIDsByLiegID.
            query = query & "where lieg.liegid='" & Replace(LiegID, "'", "''") & "' and substring(OBJID,1,2)= '00'" & vbNewLine
            query = query & "and  obj.eigentuemer <> 'AUFGELASSEN'"
            query = query & "order by bez" & vbNewLine
            Dim dtObj As DataTable = ds.RunQuery(query)
            ' Each non-null person-number field is turned into names; BETREUUNG_EXT fills
            ' IdentObjektExtern, the others map as in GetObjekteIDsByLiegID.
            For Each drw As DataRow In dtObj.Rows
                If Not IsDBNull(drw("MANAGEMENT_INT")) Then
                    drw("IdentObjektIntern") = FMCommon.GetFNamVnamFromPNRs(ds, drw("MANAGEMENT_INT").ToString)
                End If
                If Not IsDBNull(drw("BETREUUNG_EXT")) Then
                    drw("IdentObjektExtern") = FMCommon.GetFNamVnamFromPNRs(ds, drw("BETREUUNG_EXT").ToString)
                End If
                If Not IsDBNull(drw("BETR_HOCHBAU")) Then
                    drw("IdentHochbau") = FMCommon.GetFNamVnamFromPNRs(ds, drw("BETR_HOCHBAU").ToString)
                End If

                If Not IsDBNull(drw("medTechn")) Then
                    drw("IdentElektro") = FMCommon.GetFNamVnamFromPNRs(ds, drw("medTechn").ToString)
                End If
                If Not IsDBNull(drw("BETR_HAUSTECH")) Then
                    drw("IdentHKLS") = FMCommon.GetFNamVnamFromPNRs(ds, drw("BETR_HAUSTECH").ToString)
                End If
                ' The traffic-area share uses the prefix liegid & "-" & objid, e.g. "000123-001",
                ' so GetVSTFlaechen sums only rooms whose ids start with it.
                If LiegLoader.m_Kunde.ToLower = "selvivo" Then
                    Dim dtVST As DataTable = GetVSTFlaechen(ds, drw("liegid") & "-" & drw("objid"))
                    If dtVST IsNot Nothing Then
                        ' Same formula as in GetDatenLiegenschaft, e.g. 200 total and 50 traffic
                        ' area give 75.00; without traffic area, or when GetVSTFlaechen returns
                        ' Nothing, vst is set to 100, the value the formula gives for zero traffic
                        ' area.
                        If dtVST.Rows(0)("flaecheVST").ToString <> String.Empty Then
                            'Verkehrsflächen
                            'Formel: (U-V)/U*100
                            'gesamtfläche abzüglich verkehrsfläche / gesamtfläche * 100
                            drw("vst") = FormatNumber(((dtVST.Rows(0)("flaecheGes") - dtVST.Rows(0)("flaecheVST")) / dtVST.Rows(0)("flaecheGes")) * 100, 2)
                        Else
                            drw("vst") = 100
                        End If
                    Else
                        drw("vst") = 100
                    End If
                End If
            Next

            Return dtObj
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Objektdaten.", ex)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns each cadastral municipality used by the property's parcels with its municipality and
    ''' district names; the IN subquery lists each KGNR once however many parcels share it, and the
    ''' LEFT joins keep a KG row without names. Errors are logged and Nothing returned.
    ''' </summary>
    Public Shared Function GetKatastralgemeindenByLiegID(ByVal ds As TORTERIODataSource, ByVal LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "Select KGBEZ, kg.KGNR, kg.BDLNR, kg.BEZNR, kg.GEMNR" & vbNewLine
            query = query & ", gem.GEMNAME, bez.BEZNAME" & vbNewLine
            query = query & "from LDB_TBLKG kg" & vbNewLine
            query = query & "left join LDB_TAGEM gem on gem.GEMNR = kg.GEMNR And gem.BEZNR = kg.BEZNR And gem.BDLNR = kg.BDLNR" & vbNewLine
            query = query & "left join LDB_TABEZ bez on bez.BEZNR = kg.BEZNR And bez.BDLNR= kg.BDLNR" & vbNewLine
            query = query & "where  kg.KGNR in (select KGNR  from T_LIEG_ZUW_GRST  where liegid='" & Replace(LiegID, "'", "''") & "')" & vbNewLine
            Return ds.RunQuery(query)
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Gemeinden", ex)
        End Try
        Return Nothing

    End Function
    ''' <summary>
    ''' True when t_brandschutz holds any row for the exact property id; no row and errors both give
    ''' False.
    ''' </summary>
    Public Shared Function GetDatenBrandschutz(ByVal ds As TORTERIODataSource, LiegID As String) As Boolean
        Try
            Dim query As String

            query = "Select * from t_brandschutz  where liegid='" & Replace(LiegID, "'", "''") & "'"
            If ds.RunQuery(query).Rows.Count = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden vom Brandschutz", ex)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Returns the current reference-value entries of the property, those with no DateTo, with the
    ''' name of the referenced value, sorted by that name. Entries whose BezugsRefID has no match
    ''' keep a null Bezugsgroesse. Errors are logged and Nothing returned.
    ''' </summary>
    Public Shared Function GetBezugsgroessenByLiegID(ByVal ds As TORTERIODataSource, ByVal LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "select eing.Eingabewert,eing.DateFrom,eing.DateTo,bezu.Bezugsgroesse,eing.objid,eing.anmerkung from T_LIEGENSCHAFT_BEZUGSGROESSEN_EINGABE eing" & vbNewLine
            query = query & "left join T_LIEGENSCHAFT_BEZUGSGROESSEN bezu on eing.BezugsRefID = bezu.Autoid" & vbNewLine
            query = query & " where LIEGID='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query = query & "and dateto is null" & vbNewLine
            query = query & "order by bezu.Bezugsgroesse"
            Return ds.RunQuery(query)
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Bezugsgrößen", ex)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' True when any open t_items_area row with gewerk_id 182 has an rkv_id starting with LiegID.
    ''' LIKE uses the id as a prefix of any length, and % or _ inside it act as wildcards since only
    ''' quotes are doubled. COUNT always returns one row; an error is logged and the method ends
    ''' without Return, giving False.
    ''' </summary>
    Public Shared Function GetObjektUmbau(ByVal ds As TORTERIODataSource, ByVal LiegID As String) As Boolean
        Try
            Dim query As String

            query = "SELECT Count(*) as cnt FROM T_ITEMS_AREA WHERE END_DATE IS NULL AND GEWERK_ID=182 AND RKV_ID Like '" & Replace(LiegID, "'", "''") & "%'"
            If ds.GetFirstRow(query)("cnt") > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden vom Brandschutz", ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns one row with the total area of all rooms whose rkv_id starts with RKVID and, in
    ''' flaecheVST, the area of those among them with a non-empty r_vst. An aggregate without GROUP
    ''' BY always yields one row, so with no matching rooms both sums are null and callers see an
    ''' empty flaecheVST. Nothing comes back after a logged error.
    ''' </summary>
    Public Shared Function GetVSTFlaechen(ByVal ds As TORTERIODataSource, ByVal RKVID As String) As DataTable
        Try
            Dim sql As String

            sql = "select SUM(flaeche) as flaecheGes," & vbCrLf
            sql &= "( select SUM(flaeche) "
            sql &= " from qrr_raum "
            ' len(r_vst) > 0 leaves out rooms with null or empty r_vst; the subquery uses the same
            ' prefix as the outer query, so both sums cover the same rooms.
            sql &= " where rkv_id like  '" & Replace(RKVID, "'", "''") & "%' and len(r_vst) > 0) as flaecheVST" & vbCrLf
            sql &= "From qrr_raum qrr" & vbCrLf
            sql &= "Where qrr.rkv_id Like '" & Replace(RKVID, "'", "''") & "%'"

            Dim dtVST As DataTable = ds.RunQuery(sql)
            If dtVST.Rows.Count > 0 Then
                Return dtVST
            End If
            Return Nothing
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden vom VST", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds one master-data row for the property and fills placeholder columns from four more
    ''' queries: the firm of a contract document, the property management entry, the valuer entry
    ''' and the internal caretakers. Each lookup overwrites its columns only when it returns a row;
    ''' otherwise they keep the empty strings from the first query. Without a property row
    ''' Rows.Item(0) throws, the error is logged and the method returns Nothing.
    ''' </summary>
    Public Shared Function GetGrundDatenRenreDex(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String,
        dtDaten As DataTable,
        drwDatenLine As DataRow


            query = ""
            query = query & "select " & vbNewLine
            query = query & "eigentuemer,Verkehrswert,Besonderes,SACHWERTSCHAETZUNG,grundwert,datum_verk,datum_sach,datum_grund" & vbNewLine
            query = query & ",''as Firma,'' as FirmenID" & vbTab & ",'' as Firmenadresse" & vbTab & ",'' as FirmenTel" & vbTab & ",'' as Firmenemail" & vbTab & ",'' as FirmenAnsprechperson" & vbNewLine
            query = query & ",'' as VerwaltungIdent,'' as " & vbTab & "VerwaltungAdresse,'' as " & vbTab & "VerwaltungEmail" & vbTab & ",'' as VerwaltungTel,'' as VerwaltungPLZOrt" & vbNewLine
            query = query & ",'' as SchaetzerIdent" & vbTab & ",'' as SchaetzerAdresse,'' as" & vbTab & "SchaetzerEmail" & vbTab & ",'' as SchaetzerTel,'' as SchaetzerPLZOrt" & vbNewLine
            query = query & ",'' as BetreuungIdent,'' as" & vbTab & "BetreuungEmail,'' as" & vbTab & "BetreuungKlappe, Anmerkung" & vbNewLine
            query = query & " from T_LIEGENSCHAFT" & vbNewLine
            query = query & " where LIEGID='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            dtDaten = ds.RunQuery(query)
            drwDatenLine = dtDaten.Rows.Item(0)

            'Firma
            query = " select firma.AutoId as FirmenID,firma.firma, firma.Adresse as Firmenadresse,firma.Tel as FirmenTel,firma.Email as Firmenemail," & vbNewLine
            ' FOR XML PATH('') joins all contact persons of the firm into one string, e.g. "A, B,
            ' ", ending with a comma and space.
            query &= " (select  ansprechperson + ', ' from T_FIRMENVERWALTUNG_ANSPRECHPARTNER anspr where anspr.FirmenID=firma.AutoId  FOR XML path('')) as FirmenAnsprechperson" & vbNewLine
            query &= "  from T_PM_DOC doc" & vbNewLine
            query &= " left join T_FIRMENVERWALTUNG firma on firma.AutoId = doc.AuftragnehmerID" & vbNewLine
            query &= "  where left(RKVID,6) ='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            ' Documents of type '_MV Parkplätze' are skipped, and only the first remaining row
            ' supplies the firm; the query has no ORDER BY, so which document that is depends on
            ' the database.
            query &= " and typ not in ('_MV Parkplätze')" & vbNewLine
            Dim dtFirma As DataTable = ds.RunQuery(query)
            If dtFirma.Rows.Count > 0 Then
                Dim drwFirma As DataRow = dtFirma.Rows(0)
                drwDatenLine.Item("FirmenID") = drwFirma("FirmenID")
                drwDatenLine.Item("firma") = drwFirma("firma")
                drwDatenLine.Item("Firmenadresse") = drwFirma("Firmenadresse")
                drwDatenLine.Item("FirmenTel") = drwFirma("FirmenTel")
                drwDatenLine.Item("Firmenemail") = drwFirma("Firmenemail")
                drwDatenLine.Item("FirmenAnsprechperson") = drwFirma("FirmenAnsprechperson")
            End If

            'Verwaltung - Haus|Objekt
            query = " select " & vbNewLine
            query &= " veran.RKVID,veran.Kategorie,veran.pnr,pers.IDENT as VerwaltungIdent,firma.Adresse as VerwaltungAdresse,firma.Email as VerwaltungEmail,firma.Tel as VerwaltungTel,isnull(firma.PLZ,'') + ' ' + isnull(firma.Ort,'') as VerwaltungPLZOrt" & vbNewLine
            query &= "  from T_OBJEKT_VERANTWORTLICHE veran" & vbNewLine
            ' Semicolons are stripped from PNR before the join, so a stored value like "123;"
            ' matches person number 123.
            query &= "  left join T_FMS_Person pers on pers.pnr = replace(veran.PNR,';','')" & vbNewLine
            query &= "  left join T_FIRMENVERWALTUNG firma on firma.Firma = pers.IDENT" & vbNewLine
            query &= "  where left(rkvid,6) = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query &= "  and Kategorie = 'Hausverwaltung'" & vbNewLine
            Dim dtVerwaltung As DataTable = ds.RunQuery(query)
            If dtVerwaltung.Rows.Count > 0 Then
                Dim drwdtVerwaltung As DataRow = dtVerwaltung.Rows(0)
                drwDatenLine.Item("VerwaltungIdent") = drwdtVerwaltung("VerwaltungIdent")
                drwDatenLine.Item("VerwaltungAdresse") = drwdtVerwaltung("VerwaltungAdresse")
                drwDatenLine.Item("VerwaltungEmail") = drwdtVerwaltung("VerwaltungEmail")
                drwDatenLine.Item("VerwaltungTel") = drwdtVerwaltung("VerwaltungTel")
                drwDatenLine.Item("VerwaltungPLZOrt") = drwdtVerwaltung("VerwaltungPLZOrt")
            End If

            'Schätzer - Haus|Objekt
            query = "   select " & vbNewLine
            query &= " veran.RKVID,veran.Kategorie,veran.pnr,pers.IDENT as SchaetzerIdent,firma.Adresse as SchaetzerAdresse,firma.Email as SchaetzerEmail,firma.Tel as SchaetzerTel,isnull(firma.PLZ,'') + ' ' + isnull(firma.Ort,'') as SchaetzerPLZOrt" & vbNewLine
            query &= "  from T_OBJEKT_VERANTWORTLICHE veran" & vbNewLine
            query &= "  left join T_FMS_Person pers on pers.pnr = replace(veran.PNR,';','')" & vbNewLine
            query &= "  left join T_FIRMENVERWALTUNG firma on firma.Firma = pers.IDENT" & vbNewLine
            query &= "  where left(rkvid,6) = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query &= "  and Kategorie = 'Schätzer'" & vbNewLine
            Dim dtSchaetzer As DataTable = ds.RunQuery(query)
            ' Only ident, address and postcode/town are copied for the valuer; SchaetzerEmail and
            ' SchaetzerTel stay empty.
            If dtSchaetzer.Rows.Count > 0 Then
                Dim drwdtSchaetzer As DataRow = dtSchaetzer.Rows(0)
                drwDatenLine.Item("SchaetzerIdent") = drwdtSchaetzer("SchaetzerIdent")
                drwDatenLine.Item("SchaetzerAdresse") = drwdtSchaetzer("SchaetzerAdresse")
                drwDatenLine.Item("SchaetzerPLZOrt") = drwdtSchaetzer("SchaetzerPLZOrt")
            End If

            'Betreuung - Objekt
            query = " select BETREUUNG_INT,pers.IDENT as BetreuungIdent,erw.Email as BetreuungEmail,erw.Klappe as BetreuungKlappe" & vbNewLine
            query &= " from T_OBJEKT " & vbNewLine
            query &= " left join T_FMS_Person pers on pers.pnr = replace(T_OBJEKT.BETREUUNG_INT,';','')" & vbNewLine
            query &= " left join T_telvz_vwMitarbeiterErw erw on erw.id = pers.pnr" & vbNewLine
            query &= " where LIEGID = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query &= "and AufgelassenDatum is null " & vbNewLine
            Dim dtBetreuung As DataTable = ds.RunQuery(query)
            If dtBetreuung.Rows.Count > 0 Then
                ' Splitting "12;34;" gives "12", "34" and an empty entry, which the check below
                ' skips.
                Dim arr As String() = dtBetreuung.Rows(0)("BETREUUNG_INT").ToString.Split(";")
                Dim BetreuungIdents As String = ""
                Dim BetreuungEmails As String = ""
                Dim BetreuungKlappe As String = ""
                For Each s As String In arr
                    If s <> String.Empty Then
                        ' GetPersonByPNR may return several rows, and every ident is appended with
                        ' a trailing ";". Email and extension are added only when
                        ' GetPersonErweitertByPNR finds a person, so the three lists can have
                        ' different lengths.
                        Dim dtBets As DataTable = FMPerson.GetPersonByPNR(ds, s)
                        For Each dr As DataRow In dtBets.Rows
                            BetreuungIdents &= dr("ident") & ";"
                        Next
                        Dim drwBetEmail As DataRow = FMPerson.GetPersonErweitertByPNR(ds, s)
                        If drwBetEmail IsNot Nothing Then
                            BetreuungEmails &= drwBetEmail("email") & ";"
                            BetreuungKlappe &= drwBetEmail("Klappe") & ";"
                        End If
                    End If
                Next
                ' TrimEnd drops the final separator, e.g. "A;B;" becomes "A;B".
                drwDatenLine.Item("BetreuungIdent") = BetreuungIdents.TrimEnd(";")
                drwDatenLine.Item("BetreuungEmail") = BetreuungEmails.TrimEnd(";")
                drwDatenLine.Item("BetreuungKlappe") = BetreuungKlappe.TrimEnd(";")
            End If

            Return dtDaten
        Catch ex As Exception
            ' After logging, the method ends without Return and gives Nothing.
            LogError(GetType(DBLayer), "Fehler beim Laden der Daten (Grunddaten Sparkasse)", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns rent details of contract documents for the property whose term ends after now;
    ''' documents with no LaufzeitBis fail the comparison and are left out. The LEFT JOIN keeps
    ''' documents without rent data, with null rent columns. Errors are logged and Nothing returned.
    ''' </summary>
    Public Shared Function GetMieterInfoRenreDex(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query &= "select miete.BKAkonto,miete.MietflaecheMV,doc.LaufzeitVon,doc.LaufzeitBis,miete.Kuendigungsfristzum,miete.Kuendigungsfrist" & vbNewLine
            query &= " from T_PM_DOC doc" & vbNewLine
            query &= " left join T_PM_DOC_MIETE miete on miete.VertragsID = doc.AutoID" & vbNewLine
            query &= "  where left(RKVID,6) = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query &= "  and LaufzeitBis > GETDATE()" & vbNewLine
            Return ds.RunQuery(query)
        Catch ex As Exception
            LogError(GetType(DBLayer), "Fehler beim Laden der Daten (Mieterinfo Sparkasse)", ex)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the price of the current price-history entry of the property's contracts: entries
    ''' that started on or before now and end after now or not at all. ISNULL gives open-ended
    ''' entries a far sort date, so they come first in descending order, then the latest end date.
    ''' No entry or a null price gives "0"; an error shows a message box and returns Nothing.
    ''' </summary>
    Public Shared Function GetLetztePreishistorie(ds As TORTERIODataSource, LIEGID As Integer) As String
        Try


            Dim query As String
            query = "select *,ISNULL(preisbis,'2060-12-12 00:00:00') as sortbis" & vbNewLine
            query &= " from T_PM_VERTRAG_PREISHISTORIE" & vbNewLine
            ' LIEGID is an Integer written as plain decimal text, e.g. 123 becomes '123', and
            ' compared with the six-character prefix of rkvid without any padding.
            query &= "where vertragrefid In (Select Autoid from t_pm_doc where left(rkvid, 6) " & " = '" & LIEGID & "')"
            query &= " And PreisVon <= GETDATE()" & vbNewLine
            query &= "And (PreisBis > GETDATE() Or PreisBis Is null)" & vbNewLine
            query &= " order by sortbis desc "
            Dim dtPreis As DataTable = ds.RunQuery(query)

            If dtPreis.Rows.Count = 0 OrElse IsDBNull(dtPreis.Rows(0)("preis")) Then
                ' The Integer 0 is converted to the String "0" by the function's return type.
                Return 0
            Else
                ' The price value is converted to String on return, using the current culture's
                ' number format.
                Return dtPreis.Rows(0)("preis")
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der aktuellen Preishistorie. " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the property row with the composed address, an empty Nettoflaeche column and
    ''' liegwidmung, the same select as GetDatenLiegenschaft but without the added columns; errors
    ''' are shown in a message box, not logged, and Nothing is returned.
    ''' </summary>
    Public Shared Function GetGrundDatenVELDATEC(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String


            query = " select *,strasse + ' ' + hausnr + ', ' + plz + ' ' + ort as anschrift,'' as Nettoflaeche,liegwidmung "
            query &= " from T_LIEGENSCHAFT" & vbNewLine
            query &= " where LIEGID='" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            Return ds.RunQuery(query)
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der Grunddaten (VELDATEC). " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the property's rental areas with null status that have not ended (DATE_TO today or
    ''' later, or none). MieterDateTo holds the end date of the latest tenant assignment as
    ''' dd.mm.yyyy text (style 104), an empty string if that date is already past, and null when
    ''' there is no assignment. Errors show a message box and return Nothing.
    ''' </summary>
    Public Shared Function GetMieteVELDATEC(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String


            query = " select areal.*" & vbNewLine
            ' Dates are compared in their stored form through dbo.ToX14Date(getdate()), and
            ' dbo.FromX14Date converts the end date only for display.
            query &= ",(select top 1 case when zuw.date_to < dbo.ToX14Date(getdate()) then '' else convert(nvarchar(max),dbo.FromX14Date(zuw.DATE_TO),104) end  as x from T_MIET_MIETER_ZUW zuw where zuw.AREAL_ID = areal.AREAL_ID order by zuw.DATE_TO desc)  as MieterDateTo " & vbNewLine
            query &= " from t_miet_areal areal" & vbNewLine
            query &= " where left(rkv_id,6)='" & Replace(LiegID, "'", "''") & "' and status is null" & vbNewLine
            query &= " And (areal.DATE_TO >= dbo.ToX14Date(getdate()) or areal.date_to is null)"
            Return ds.RunQuery(query)
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der Mietdaten (VELDATEC). " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns contracts of type 'Vermietung' or 'Anmietung' for the property that run until today
    ''' or later or have no end, with the contractor firm name, sorted by contract name. The WHERE
    ''' tests on doc drop contracts without a document although the join is LEFT.
    ''' </summary>
    Public Shared Function GetVertragVELDATEC(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "select doc.Typ,doc.Bezeichnung as vertragsbezeichnung, Verfahrensart,firma.Firma as Auftragnehmer from T_PM_VERTRAG ver" & vbNewLine
            query = query & "left join T_PM_DOC doc on ver.VertragsID = doc.AutoID" & vbNewLine
            query = query & "left join T_FIRMENVERWALTUNG firma on firma.AutoId = doc.AuftragnehmerID" & vbNewLine
            query = query & "where left(doc.RKVID,6) = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query = query & "And doc.Typ in ('Vermietung','Anmietung')" & vbNewLine
            query = query & " And (doc.LaufzeitBis >= getdate() or  doc.LaufzeitBis is null)" & vbNewLine
            query = query & "order by doc.Bezeichnung" & vbNewLine
            Return ds.RunQuery(query)
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der Vertragsdaten (VELDATEC). " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the reference-value assignments of the property valid today, with the
    ''' reference-value row; '00' is appended to datumvon and datumbis before FromX14Date converts
    ''' them. A null datumvon makes the first test unknown, so such rows are left out; a null
    ''' datumbis counts as open-ended. Sorted by Kommentar; errors show a message box and return
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetBezugVELDATEC(ByVal ds As TORTERIODataSource, LiegID As String) As DataTable
        Try
            Dim query As String

            query = ""
            query = query & "select bezgr.*,ebbzuw.*,dbo.FromX14Date(datumvon + '00') as Datvon,  dbo.FromX14Date(datumbis + '00')    as DatBis, ebbzuw.Kommentar as Kommentar " & vbNewLine
            query = query & "from T_EM_ZUW_BEZGR_EBB ebbzuw" & vbNewLine
            query = query & "left join T_EM_EBB ebb on ebb.EBB_ID = ebbzuw.ebb_id" & vbNewLine
            query = query & "left join T_EM_BEZGR bezgr on bezgr.BEZGR_ID = ebbzuw.bezgr_id" & vbNewLine
            query = query & "where liegid = '" & Replace(LiegID, "'", "''") & "'" & vbNewLine
            query = query & "and (dbo.FromX14Date(datumvon + '00')  <= getdate() and  (  dbo.FromX14Date(datumbis + '00') >= getdate() or datumbis is null )) " & vbNewLine
            query = query & "ORDER BY ebbzuw.Kommentar" & vbNewLine
            Return ds.RunQuery(query)
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der Bezugsdaten-Energie (VELDATEC). " & ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function
End Class
