' Loads summary data for one property, identified by a LIEGID string, into public properties that
' a caller reads afterwards. Each Load or Get method takes the data source (or a plug-in manager)
' and the id, fetches through DBLayer, FMCommon, the plug-in manager or inline SQL, and stores the
' result through its own property setter instead of returning it. The methods do not depend on one
' another and can be called in any order. Some branches depend on the customer value read from
' PropertyService under "RKVView.Costumer". Each result stays in place until the same loader, or
' one sharing its field, runs again.
Imports System.IO
Imports TORTERIO
Imports TORTERIO.BLL
Imports TORTERIO.PlugInLib

''' <summary>
''' Holds no connection of its own: every loader receives the data source as a parameter, so one
''' instance can be refilled for another property by calling the loaders again.
''' </summary>
Public Class cDatenLoad
    Private m_IsVisible As Boolean
    Private m_DatenText As String
    ''' <summary>
    ''' PropertyService keys for folder settings used by LoadDatenBrandschutzplan; when the custom
    ''' key has a value, it replaces the archive-plus-subfolder pair.
    ''' </summary>
    Public Const FOLDER_BRANDSCHUTZPLAENE_CUSTOM As String = "RKVView.FMSTree.FOLDER_BRANDSCHUTZPLAENE_CUSTOM"
    Public Const FOLDER_BRANDSCHUTZPLAENE As String = "RKVView.FMSTree.FOLDER_BRANDSCHUTZPLAENE"
    Public Const FOLDER_PLANARCHIV As String = "RKVView.FMSTree.FOLDER_PLANARCHIV"
    Public Const FOLDER_BESTANDSPLAENE As String = "RKVView.FMSTree.FOLDER_BESTANDSPLAENE"

    Private m_dtGrunddaten As DataTable
    Private m_ds As XMLStructure.TORTERIODataSource
    Private m_rkvid As String

    Private m_dtGrundstueck As DataTable
    Private m_dtObjekte As DataTable
    Private m_dtKatastrale As DataTable
    Private m_dtBezug As DataTable
    Private m_Brandschutzplan As String
    Private m_Brutto, m_Netto, m_NettoOhneLuftraum, m_NettoOhneNOF, m_Beheizt, m_Gekuehlt As Double
    Private m_Brandschutz As Boolean
    Private m_Plandaten As DataTable
    Private m_Luftraum As Double = 0
    Private m_DTZuweisungen As DataTable
    Private m_DTZusaetzlichePersonen As DataTable
    Private m_DTMieter As DataTable
    Private m_dtMieterInfoRenreDex As DataTable
    ''' <summary>
    ''' These start as empty lists, so the list properties return an empty list rather than Nothing
    ''' before any load. The loaders replace these instances instead of clearing them.
    ''' </summary>
    Private m_ListVertragsdaten As List(Of ucVertragsdaten) = New List(Of ucVertragsdaten)
    Private m_ListMietedaten As List(Of ucMietedaten) = New List(Of ucMietedaten)
    Private m_AktuellerPreis As Double

    Private m_dtMiete As DataTable
    Private m_dtVertragVELDATEC As DataTable
    Private m_dtBezugVELDATEC As DataTable


    Public Property isVisible As Boolean
        Get
            Return m_IsVisible
        End Get
        Set(ByVal value As Boolean)
            m_IsVisible = value
        End Set
    End Property

    Public Property DatenumbauText As String
        Get
            Return m_DatenText
        End Get
        Set(ByVal value As String)
            m_DatenText = value
        End Set
    End Property

    ''' <summary>
    ''' TabelleLiegenschaft, TabelleGrunddatenSparkasse and TabelleGrunddatenVELDATEC all share
    ''' m_dtGrunddaten, so loading any one of them replaces what the other two return.
    ''' </summary>
    Public Property TabelleLiegenschaft As DataTable
        Get
            Return m_dtGrunddaten
        End Get
        Set(ByVal value As DataTable)
            m_dtGrunddaten = value
        End Set
    End Property

    Public Sub LoadDatenLiegenschaft(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetDatenLiegenschaft(ds, liegid)
        TabelleLiegenschaft = dt
    End Sub

    Public Property TabelleGrundstueck As DataTable
        Get
            Return m_dtGrundstueck
        End Get
        Set(ByVal value As DataTable)
            m_dtGrundstueck = value
        End Set
    End Property

    ''' <summary>
    ''' Fills TabelleGrundstueck with one row per parcel assigned to the property. Each row is
    ''' joined to its cadastral community, district and municipality names and to a per-parcel count
    ''' and area sum of its use sections.
    ''' </summary>
    Public Sub LoadDatenGrundstueck(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim sqlstring As String = ""
        Dim dt As DataTable
        sqlstring += "SELECT " & vbCrLf
        sqlstring += "T_LIEG_ZUW_GRST.LIEGID, " & vbCrLf
        sqlstring += "T_LIEG_ZUW_GRST.GSTNR, " & vbCrLf
        sqlstring += "T_LIEG_ZUW_GRST.EZNR, " & vbCrLf
        sqlstring += "T_LIEG_ZUW_GRST.KGNR, " & vbCrLf
        sqlstring += "T_LIEG_ZUW_GRST.INVERKAUF, " & vbCrLf
        sqlstring += "LDB_TABEZ.BEZNAME, LDB_TAGEM.GEMNAME, " & vbCrLf
        ' Trailing blanks are trimmed before joining, so a district 'X   ' and a municipality 'Y'
        ' give 'X/Y'.
        sqlstring += "RTrim(LDB_TABEZ.BEZNAME) + '/' + RTrim(LDB_TAGEM.GEMNAME) AS BEZGEM, " & vbCrLf
        sqlstring += "RTrim(LDB_TBLKG.KGNR) + '/' + RTrim(LDB_TBLKG.KGBEZ) AS KGKG, " & vbCrLf
        sqlstring += "T_AbschnittAnz.AbschnittAnz, T_AbschnittAnz.SumFLAECHE" & vbCrLf
        sqlstring += "FROM " & vbCrLf
        ' These inner joins drop any parcel whose KGNR has no cadastral community row, or whose
        ' community has no matching district or municipality row.
        sqlstring += "(T_LIEG_ZUW_GRST INNER JOIN " & vbCrLf
        sqlstring += "((LDB_TBLKG INNER JOIN LDB_TABEZ " & vbCrLf
        sqlstring += "ON (LDB_TBLKG.BDLNR = LDB_TABEZ.BDLNR) AND (LDB_TBLKG.BEZNR = LDB_TABEZ.BEZNR)) " & vbCrLf
        sqlstring += "INNER JOIN LDB_TAGEM " & vbCrLf
        sqlstring += "ON (LDB_TBLKG.GEMNR = LDB_TAGEM.GEMNR) AND (LDB_TBLKG.BEZNR = LDB_TAGEM.BEZNR) AND (LDB_TBLKG.BDLNR = LDB_TAGEM.BDLNR)) ON T_LIEG_ZUW_GRST.KGNR = LDB_TBLKG.KGNR) " & vbCrLf
        sqlstring += "INNER JOIN " & vbCrLf
        sqlstring += "(SELECT T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR, T_LIEG_ZUW_GRST.EZNR, " & vbCrLf
        ' The LEFT JOIN keeps parcels without use sections. Count over the section's GSTNR counts
        ' only matched rows, so such a parcel gets AbschnittAnz 0.
        sqlstring += "Count(LDB_TBLBenuetzAbschn.GSTNR) AS AbschnittAnz, " & vbCrLf
        ' Non-numeric areas count as 0: sections with FLAECHE 120 and 'abc' give AbschnittAnz 2
        ' and SumFLAECHE 120.
        sqlstring += "Sum('0' + CASE IsNumeric(LDB_TBLBenuetzAbschn.FLAECHE) WHEN 1 THEN LDB_TBLBenuetzAbschn.FLAECHE ELSE 0 END) AS SumFLAECHE" & vbCrLf
        sqlstring += "FROM T_LIEG_ZUW_GRST LEFT JOIN LDB_TBLBenuetzAbschn " & vbCrLf
        sqlstring += "ON (T_LIEG_ZUW_GRST.GSTNR = LDB_TBLBenuetzAbschn.GSTNR) AND (T_LIEG_ZUW_GRST.EZNR = LDB_TBLBenuetzAbschn.EZNR) AND (T_LIEG_ZUW_GRST.KGNR = LDB_TBLBenuetzAbschn.KGNR)" & vbCrLf
        ' Quotes in liegid are doubled, so O'X becomes 'O''X' in the literal. The id is filtered
        ' inside the subquery to limit the aggregation, and again in the outer query to limit the
        ' rows.
        sqlstring += "WHERE T_LIEG_ZUW_GRST.LIEGID='" & Replace(liegid, "'", "''") & "'" & vbCrLf
        sqlstring += "GROUP BY T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR, T_LIEG_ZUW_GRST.EZNR" & vbCrLf
        sqlstring += ") AS T_AbschnittAnz " & vbCrLf
        sqlstring += "ON (T_LIEG_ZUW_GRST.GSTNR = T_AbschnittAnz.GSTNR) AND (T_LIEG_ZUW_GRST.EZNR = T_AbschnittAnz.EZNR) AND (T_LIEG_ZUW_GRST.KGNR = T_AbschnittAnz.KGNR)" & vbCrLf
        sqlstring += "WHERE T_LIEG_ZUW_GRST.LIEGID='" & Replace(liegid, "'", "''") & "'" & vbCrLf
        sqlstring += "ORDER BY T_LIEG_ZUW_GRST.KGNR, T_LIEG_ZUW_GRST.GSTNR" & vbCrLf

        dt = ds.RunQuery(sqlstring)
        TabelleGrundstueck = dt
    End Sub


    Public Property TabelleObjekte As DataTable
        Get
            Return m_dtObjekte
        End Get
        Set(ByVal value As DataTable)
            m_dtObjekte = value
        End Set
    End Property

    Public Sub LoadDatenObjekte(ByVal ds As XMLStructure.TORTERIODataSource, liegID As String)

        Dim dt As DataTable = New DataTable
        ' An unset customer setting yields "DRARALIO" here, but "" in LoadDatenBrandschutzplan.
        ' Both fall through to the final Else.
        Dim kunde As String = PropertyService.[Get](Of String)("RKVView.Costumer", "DRARALIO")
        ' Each recognised customer value selects a DBLayer query. The second and third branches
        ' call the same method and differ only in the column name passed, objid or bez.
        If kunde = "SelviVo" Then
            dt = DBLayer.GetObjekteIDsByLiegIDSelviVo(ds, liegID)
        ElseIf kunde = "VELDATEC" Then
            dt = DBLayer.GetObjekteIDsByLiegID(ds, liegID, "objid")
        Else
            dt = DBLayer.GetObjekteIDsByLiegID(ds, liegID, "bez")
        End If
        TabelleObjekte = dt
    End Sub


    Public Property TabelleKatastralgem As DataTable
        Get
            Return m_dtKatastrale
        End Get
        Set(ByVal value As DataTable)
            m_dtKatastrale = value
        End Set
    End Property

    Public Sub LoadDatenKatastralgem(ByVal ds As XMLStructure.TORTERIODataSource, liegID As String)

        Dim dt As DataTable
        dt = DBLayer.GetKatastralgemeindenByLiegID(ds, liegID)
        TabelleKatastralgem = dt


    End Sub


    Public Property TabelleBezug As DataTable
        Get
            Return m_dtBezug
        End Get
        Set(ByVal value As DataTable)
            m_dtBezug = value
        End Set
    End Property

    Public Sub LoadDatenBezugsgroesse(ByVal ds As XMLStructure.TORTERIODataSource, liegID As String)

        Dim dt As DataTable
        dt = DBLayer.GetBezugsgroessenByLiegID(ds, liegID)
        TabelleBezug = dt


    End Sub


    Public Property Brandschutzplan As String
        Get
            Return m_Brandschutzplan
        End Get
        Set(ByVal value As String)
            m_Brandschutzplan = value
        End Set
    End Property

    Public Sub LoadDatenBrandschutzplan(ByVal ds As XMLStructure.TORTERIODataSource, liegID As String)
        LoadDatenBrandschutzplan(ds, liegID, Nothing)
    End Sub
    ''' <summary>
    ''' Stores a yes/no string in Brandschutzplan. This is the database answer, raised to "Ja" for
    ''' one customer when the plan folder contains files.
    ''' </summary>
    Public Sub LoadDatenBrandschutzplan(ByVal ds As XMLStructure.TORTERIODataSource, liegID As String, pluginmanager As PlugInLib.PlugInManager)
        'Spezialfall für den Brandschutzplan

        Dim ergebnis As String = ""

        Dim kunde As String = PropertyService.[Get](Of String)("RKVView.Costumer", "")
        If kunde = "SelviVo" Then
            ergebnis = DBLayer.GetDatenBrandschutzplanSelviVo(ds, liegID)
            ' The file check runs only for SelviVo, when the database answer is exactly "Nein"
            ' and a plug-in manager was passed. The two-argument overload therefore keeps the
            ' database answer.
            If ergebnis = "Nein" AndAlso pluginmanager IsNot Nothing Then
                Dim custompath As String = PropertyService.[Get](Of String)(FOLDER_BRANDSCHUTZPLAENE_CUSTOM, "")
                ' Asks the plug-in for the project folder of this id. A Nothing answer leaves
                ' ergebnis at "Nein".
                Dim ProjektPath = pluginmanager.QueryInformation(liegID, "FMS Baum", "ThemeReportFiles")
                Dim fullpath As String = ""
                If Not ProjektPath Is Nothing Then
                    ' A non-empty custom folder setting is combined with the project folder on its
                    ' own, and the archive and subfolder settings are not read.
                    If custompath <> "" Then
                        fullpath = Path.Combine(CStr(ProjektPath), custompath)
                    Else
                        Dim subDir As String = PropertyService.[Get](Of String)(FOLDER_BRANDSCHUTZPLAENE, "")
                        Dim planarchiv As String = PropertyService.[Get](Of String)(FOLDER_PLANARCHIV, "")
                        ' Path.Combine omits empty segments, so with both settings empty, fullpath
                        ' is just the project folder: P, "" and "" give P.
                        fullpath = Path.Combine(CStr(ProjektPath), planarchiv, subDir)
                    End If


                    If fullpath <> "" Then
                        ' Only files directly inside the folder count; subfolders are not
                        ' searched. A single file of any type is enough for "Ja".
                        If Directory.Exists(fullpath) AndAlso Directory.GetFiles(fullpath).Length > 0 Then
                            ergebnis = "Ja"
                        End If
                    End If

                End If
            End If
        Else


            ergebnis = DBLayer.GetDatenBrandschutzplan(ds, liegID)
        End If


        Brandschutzplan = ergebnis


    End Sub


    Public Property Brutto As Double
        Get
            Return m_Brutto
        End Get
        Set(ByVal value As Double)
            m_Brutto = value
        End Set
    End Property
    Public Property Netto As Double
        Get
            Return m_Netto
        End Get
        Set(ByVal value As Double)
            m_Netto = value
        End Set
    End Property
    Public Property NettoOhneLuftraum As Double
        Get
            Return m_NettoOhneLuftraum
        End Get
        Set(ByVal value As Double)
            m_NettoOhneLuftraum = value
        End Set
    End Property
    Public Property NettoOhneNOF As Double
        Get
            Return m_NettoOhneNOF
        End Get
        Set(ByVal value As Double)
            m_NettoOhneNOF = value
        End Set
    End Property

    ''' <summary>
    ''' dtdetail is a fresh table handed to FMCommon and not read afterwards. FormatNumber(…, 2)
    ''' gives a two-decimal string, which is converted back to Double, so 1234.567 is stored as
    ''' 1234.57. Both conversions use the current culture.
    ''' </summary>
    Public Sub GetBruttoFlaeche(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Dim dtdetail As New DataTable
        Brutto = FormatNumber(FMCommon.GetBruttoFlaeche(ds, LiegID, dtdetail), 2)
    End Sub
    Public Sub GetNettoFlaeche(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Dim dtdetail As New DataTable
        Netto = FormatNumber(FMCommon.GetNettoFlaeche(ds, LiegID, dtdetail, True), 2)
    End Sub
    ''' <summary>
    ''' This is the same call as GetNettoFlaeche except that the last argument is False instead of
    ''' True. The two results go to separate properties.
    ''' </summary>
    Public Sub GetNettoFlaecheOhneLuftraum(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Dim dtdetail As New DataTable
        NettoOhneLuftraum = FormatNumber(FMCommon.GetNettoFlaeche(ds, LiegID, dtdetail, False), 2)
    End Sub

    Public Sub GetNettoFlaecheOhneNOF(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Dim dtdetail As New DataTable
        NettoOhneNOF = FormatNumber(FMCommon.GetNettoFlaecheOhneNOF(ds, LiegID, dtdetail), 2)
    End Sub
    Public Property Beheizt As Double
        Get
            Return m_Beheizt
        End Get
        Set(ByVal value As Double)
            m_Beheizt = value
        End Set
    End Property
    Public Property Gekuehlt As Double
        Get
            Return m_Gekuehlt
        End Get
        Set(ByVal value As Double)
            m_Gekuehlt = value
        End Set
    End Property

    ''' <summary>
    ''' Heated and cooled areas come from the same FMCommon method; only the third argument differs,
    ''' 1 here and 2 in GetGekuehlt. The result is rounded to two decimals as in GetBruttoFlaeche.
    ''' </summary>
    Public Sub GetBeheizt(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Beheizt = FormatNumber(FMCommon.GetBeheizteFlaecheByLiegID(ds, LiegID, 1), 2)
    End Sub

    Public Sub GetGekuehlt(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Gekuehlt = FormatNumber(FMCommon.GetBeheizteFlaecheByLiegID(ds, LiegID, 2), 2)
    End Sub

    Public Property Brandschutz As Boolean
        Get
            Return m_Brandschutz
        End Get
        Set(ByVal value As Boolean)
            m_Brandschutz = value
        End Set
    End Property

    ''' <summary>
    ''' Any DBLayer result that does not compare equal to True stores False.
    ''' </summary>
    Public Sub GetBrandschutz(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        If DBLayer.GetDatenBrandschutz(ds, liegid) = True Then
            Brandschutz = True
        Else
            Brandschutz = False
        End If
    End Sub

    Public Property Plandaten As DataTable
        Get
            Return m_Plandaten
        End Get
        Set(ByVal value As DataTable)
            m_Plandaten = value
        End Set
    End Property

    ''' <summary>
    ''' Reports, as "Ja"/"Nein" strings in a one-row table, which kinds of plan documents the
    ''' plug-in lists for the property.
    ''' </summary>
    Public Sub GetPlandaten(PlugInManager As PlugInManager, LiegID As String)
        Try

            ' Every column starts at "Nein", so an empty or Nothing answer still yields a complete
            ' row.
            Dim dt As New DataTable()
            dt.Columns.Add("Bestandsplan")
            dt.Columns.Add("Schnitte")
            dt.Columns.Add("Aussenanlageplan")
            dt.Columns.Add("Ansichten")
            dt.Columns.Add("Brandschutzplaene")
            Dim r As DataRow = dt.NewRow
            r("Bestandsplan") = "Nein"
            r("Schnitte") = "Nein"
            r("Aussenanlageplan") = "Nein"
            r("Ansichten") = "Nein"
            r("Brandschutzplaene") = "Nein"
            ' Here the id is sent with a "liegid:" prefix. The answer is either Nothing, an
            ' Exception object that is returned rather than thrown, or a sequence of documents.
            Dim documents = PlugInManager.QueryInformation("liegid:" + LiegID, "FMS Baum", "ThemeReportFiles")
            If documents IsNot Nothing Then
                If TypeOf (documents) Is Exception Then
                    ' A returned exception is only shown to the user, and the all-"Nein" row is
                    ' still stored below.
                    MsgBox(CType(documents, Exception).Message, MsgBoxStyle.Critical, "Liegübersicht")
                Else
                    ' The members are late bound, so a document without ImageKey or DWFFile raises
                    ' MissingMemberException, which the Catch handles. Each document sets at most
                    ' one flag, and once a flag is "Ja" it stays "Ja". No branch sets
                    ' Brandschutzplaene, so it always stays "Nein".
                    For Each document In CType(documents, IEnumerable)
                        If document.ImageKey = "gesch" AndAlso document.DWFFile <> String.Empty Then
                            r("Bestandsplan") = "Ja"
                        ElseIf document.ImageKey = "schnitt" AndAlso document.DWFFile <> String.Empty Then
                            r("Schnitte") = "Ja"
                        ElseIf document.ImageKey = "aussenpl" AndAlso document.DWFFile <> String.Empty Then
                            r("Aussenanlageplan") = "Ja"
                        ElseIf document.ImageKey = "ansicht" AndAlso document.DWFFile <> String.Empty Then
                            r("Ansichten") = "Ja"
                        End If
                    Next
                End If
            End If
            dt.Rows.Add(r)
            Plandaten = dt
        Catch ex As Exception
            MsgBox("Fehler " & ex.Message)
            LogHandler.LogError(GetType(cDatenLoad), "Fehler", ex)
        End Try
    End Sub


    Public Property Luftraum As Double
        Get
            Return m_Luftraum
        End Get
        Set(ByVal value As Double)
            m_Luftraum = value
        End Set
    End Property

    ''' <summary>
    ''' Rounded to two decimals through the same string round-trip as GetBruttoFlaeche.
    ''' </summary>
    Public Sub GetLuftraum(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Luftraum = FormatNumber(FMCommon.GetLuftraumFlaeche(ds, liegid), 2)
    End Sub
    Public Property Zuweisungen As DataTable
        Get
            Return m_DTZuweisungen
        End Get
        Set(ByVal value As DataTable)
            m_DTZuweisungen = value
        End Set
    End Property
    ''' <summary>
    ''' Builds a one-row table of counts with one DBLayer call per column. The columns are added
    ''' without a type, so they default to String.
    ''' </summary>
    Public Sub LoadZuweisungen(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)
        Dim dt As New DataTable
        dt.Columns.Add("RaumGesamt")
        dt.Columns.Add("RaumBelegt")
        dt.Columns.Add("Kosten")
        dt.Columns.Add("Reinigung")
        dt.Columns.Add("Flaechenzuw")
        dt.Columns.Add("ParkplatzGesamt")
        dt.Columns.Add("ParkplatzBelegt")
        dt.Columns.Add("TuerGesamt")
        dt.Columns.Add("Zylinder")
        dt.Columns.Add("Aufzug")
        dt.Columns.Add("AufzugZug")

        Dim r As DataRow = dt.NewRow
        r("RaumGesamt") = DBLayer.GetDatenRaum(ds, LiegID)
        r("RaumBelegt") = DBLayer.GetDatenRaumBelegt(ds, LiegID)
        r("Kosten") = DBLayer.GetDatenKostenstelle(ds, LiegID)
        r("Reinigung") = DBLayer.GetDatenReinigung(ds, LiegID)
        r("Flaechenzuw") = DBLayer.GetDatenFlaechenzuweisung(ds, LiegID)
        r("ParkplatzGesamt") = DBLayer.GetDatenParkplatzGesamt(ds, LiegID)
        r("ParkplatzBelegt") = DBLayer.GetDatenParkplatzBelegt(ds, LiegID)
        r("TuerGesamt") = DBLayer.GetDatenTueren(ds, LiegID)
        r("Zylinder") = DBLayer.GetDatenZylinder(ds, LiegID)
        r("Aufzug") = DBLayer.GetDatenAufzugGesamt(ds, LiegID)
        r("AufzugZug") = DBLayer.GetDatenAufzugZugewiesen(ds, LiegID)
        dt.Rows.Add(r)
        Zuweisungen = dt
    End Sub

    Public Property ZusaetzlichePersonen As DataTable
        Get
            Return m_DTZusaetzlichePersonen
        End Get
        Set(ByVal value As DataTable)
            m_DTZusaetzlichePersonen = value
        End Set
    End Property

    Public Sub LoadZusaetzlichePersonen(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)

        Dim sql As String = ""
        ' RKVID is LIEGID, a dash, then a three-character object id: "123456-001" gives left(…,6)
        ' "123456" and SUBSTRING(…,8,3) "001" as BT.
        sql += "select obj.RKVID,obj.Kategorie,obj.Beschreibung,obj.PNR ,pers.IDENT,SUBSTRING(obj.rkvid,8,3) as BT" & vbCrLf
        sql += "from T_OBJEKT_VERANTWORTLICHE obj" & vbCrLf
        ' Semicolons are removed from PNR before matching a person, so a stored "123;" matches PNR
        ' 123.
        sql += "left join T_FMS_Person pers on pers.PNR = replace(obj.PNR,';','')" & vbCrLf
        sql += "where left(obj.rkvid,6) = '" & Replace(LiegID, "'", "''") & "'" & vbCrLf
        ' Keeps only contacts whose RKVID matches an object of this property, rebuilt as
        ' LIEGID-OBJID, and whose eigentuemer is not 'AUFGELASSEN'.
        sql += vbTab & "and obj.RKVID in (select LIEGID + '-' + OBJID from T_OBJEKT where  LIEGID= '" & Replace(LiegID, "'", "''") & "' And eigentuemer <> 'AUFGELASSEN')"
        sql += "order by RKVID,obj.kategorie" & vbCrLf

        Dim dt As DataTable = ds.RunQuery(sql)
        ' The flat rows go to FMCommon.PivotTable with RKVID, Kategorie and IDENT as its three
        ' column arguments. The pivoted table, not the raw query result, is stored.
        Dim dtPivot As DataTable = FMCommon.PivotTable(dt, "RKVID", "Kategorie", "IDENT")

        ZusaetzlichePersonen = dtPivot


    End Sub


    Public Property DTMieter As DataTable
        Get
            Return m_DTMieter
        End Get
        Set(ByVal value As DataTable)
            m_DTMieter = value
        End Set
    End Property

    ''' <summary>
    ''' Lists the documents of this property whose category has ProvidedName 'Objektmanagement',
    ''' with object id, category, subcategory and document names, ordered by ext.az.
    ''' </summary>
    Public Sub LoadMieter(ByVal ds As XMLStructure.TORTERIODataSource, LiegID As String)

        Dim sql As String = ""
        sql += "select " & vbCrLf
        sql += "obj.OBJID,cat.Category,  wcat.Word as Unterkategorie,ext.bezeichnung as Dokumentenname,doc.Tooltip,doc.Name as Dokumentenbeschreibung," & vbCrLf
        sql += "doc.ID as ErsteDokument,'' as Dokumente" & vbCrLf
        ' This line is an SQL comment that ends at its vbCrLf. Without that line break, the
        ' following FROM would be commented out as well.
        sql += "--,doc.*,ext.*,cat.Category,obj.LIEGID, obj.BEZ,SUBSTRING(ext.rkv_id,8,3),obj.OBJID, " & vbCrLf
        sql += " from ixDoc doc " & vbCrLf
        sql += " left join t_doc_ext ext On ext.docid = doc.id" & vbCrLf
        sql += " left join T_DOC_CAT cat On cat.CategoryID = ext.CategoryID" & vbCrLf
        sql += " left join T_DOC_WORDTOCAT wCat On wCat.CategoryID = ext.CategoryID And wCat.WID = ext.WID" & vbCrLf
        ' Because the WHERE clause tests lieg.LIEGID, rows without a matching property are dropped
        ' even though this is a left join.
        sql += " left join T_LIEGENSCHAFT lieg On lieg.LIEGID = left(ext.RKV_ID,6)" & vbCrLf
        sql += " left join T_OBJEKT obj On obj.LIEGID = left(ext.RKV_ID,6) And obj.OBJID = SUBSTRING(ext.rkv_id,8,3)" & vbCrLf
        sql += "" & vbCrLf
        sql += "where ext.CategoryID In (Select CategoryID  from T_DOC_CAT where ProvidedName = 'Objektmanagement')" & vbCrLf
        sql += "and lieg.LIEGID = '" & Replace(LiegID, "'", "''") & "'" & vbCrLf
        sql += "and RKV='RKV'" & vbCrLf
        sql += "order by ext.az"

        Dim dt As DataTable = ds.RunQuery(sql)

        ' Dokumente starts as '' from the query and becomes "x" for each row with a document id.
        ' DataRow lookup by name falls back to a case-insensitive match, so "ersteDokument" finds
        ' ErsteDokument.
        For Each row As DataRow In dt.Rows
            If IsDBNull(row("ersteDokument")) = False Then
                row("dokumente") = "x"
            End If
        Next

        DTMieter = dt


    End Sub


    Public Property TabelleGrunddatenSparkasse As DataTable
        Get
            Return m_dtGrunddaten
        End Get
        Set(ByVal value As DataTable)
            m_dtGrunddaten = value
        End Set
    End Property

    Public Sub LoadGrunddatenRenreDex(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetGrundDatenRenreDex(ds, liegid)
        TabelleGrunddatenSparkasse = dt
    End Sub

    Public Property TabelleMieterInfoSparkasse As DataTable
        Get
            Return m_dtMieterInfoRenreDex
        End Get
        Set(ByVal value As DataTable)
            m_dtMieterInfoRenreDex = value
        End Set
    End Property

    Public Property SparkasseVertragsdaten As List(Of ucVertragsdaten)
        Get
            Return m_ListVertragsdaten
        End Get
        Set(ByVal value As List(Of ucVertragsdaten))
            m_ListVertragsdaten = value
        End Set
    End Property

    Public Property SparkasseMietedaten As List(Of ucMietedaten)
        Get
            Return m_ListMietedaten
        End Get
        Set(ByVal value As List(Of ucMietedaten))
            m_ListMietedaten = value
        End Set
    End Property

    ''' <summary>
    ''' CInt(liegid) requires a numeric id. A non-numeric id throws InvalidCastException after
    ''' TabelleMieterInfoSparkasse has already been set.
    ''' </summary>
    Public Sub LoadVertragInfoRenreDex(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)

        'User Controls Vertragsdaten
        Dim dt As DataTable
        dt = DBLayer.GetMieterInfoRenreDex(ds, liegid)
        TabelleMieterInfoSparkasse = dt

        'Auslesen des aktuellen Preises aus der letzten Preishistorie
        AktuellerPreis = DBLayer.GetLetztePreishistorie(ds, CInt(liegid))

        ' Loads only contracts still running: LaufzeitBis is later than the server's current time,
        ' or not set.
        Dim sql As String = "select * from t_pm_doc where left(rkvid,6) = '" & Replace(liegid, "'", "''") & "'  and (LaufzeitBis > GETDATE() or LaufzeitBis is null)"
        Dim dtV As DataTable = ds.RunQuery(sql)
        ' A new list replaces the previous one, so repeated calls do not pile up controls. One
        ' ucVertragsdaten is built per contract row from its autoid.
        SparkasseVertragsdaten = New List(Of ucVertragsdaten)
        For Each dr As DataRow In dtV.Rows
            Dim uc_v As New ucVertragsdaten(ds, liegid, CInt(dr("autoid")))
            SparkasseVertragsdaten.Add(uc_v)
        Next
    End Sub

    ''' <summary>
    ''' Sets AktuellerPreis just as LoadVertragInfoRenreDex does. It then builds one ucMietedaten
    ''' per distinct areal_id of this property whose status is null, in a freshly created list.
    ''' </summary>
    Public Sub LoadMieterInfoRenreDex(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)

        AktuellerPreis = DBLayer.GetLetztePreishistorie(ds, CInt(liegid))

        Dim sql As String = ""
        sql = "select distinct areal_id from t_miet_areal where left(rkv_id,6) = '" & Replace(liegid, "'", "''") & "' and status is null"
        Dim dtAreal As DataTable = ds.RunQuery(sql)
        SparkasseMietedaten = New List(Of ucMietedaten)
        For Each dr As DataRow In dtAreal.Rows
            Dim uc_m As New ucMietedaten(ds, CStr(dr("areal_id")))
            SparkasseMietedaten.Add(uc_m)
        Next
    End Sub


    Public Property AktuellerPreis As Double
        Get
            Return m_AktuellerPreis
        End Get
        Set(ByVal value As Double)
            m_AktuellerPreis = value
        End Set
    End Property

    Public Property TabelleGrunddatenVELDATEC As DataTable
        Get
            Return m_dtGrunddaten
        End Get
        Set(ByVal value As DataTable)
            m_dtGrunddaten = value
        End Set
    End Property

    Public Sub LoadGrunddatenVELDATEC(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetGrundDatenVELDATEC(ds, liegid)
        TabelleGrunddatenVELDATEC = dt
    End Sub

    Public Property TabelleMieteVELDATEC As DataTable
        Get
            Return m_dtMiete
        End Get
        Set(ByVal value As DataTable)
            m_dtMiete = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other loaders in this group, it passes the id straight to DBLayer and stores
    ''' whatever table comes back, including Nothing.
    ''' </summary>
    Public Sub LoadMieteVELDATEC(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetMieteVELDATEC(ds, liegid)
        TabelleMieteVELDATEC = dt
    End Sub

    Public Property TabelleVertragVELDATEC As DataTable
        Get
            Return m_dtVertragVELDATEC
        End Get
        Set(ByVal value As DataTable)
            m_dtVertragVELDATEC = value
        End Set
    End Property
    Public Sub LoadVertragVELDATEC(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetVertragVELDATEC(ds, liegid)
        TabelleVertragVELDATEC = dt
    End Sub
    Public Property TabelleBezugVELDATEC As DataTable
        Get
            Return m_dtBezugVELDATEC
        End Get
        Set(ByVal value As DataTable)
            m_dtBezugVELDATEC = value
        End Set
    End Property
    Public Sub LoadBezugVELDATEC(ByVal ds As XMLStructure.TORTERIODataSource, liegid As String)
        Dim dt As DataTable
        dt = DBLayer.GetBezugVELDATEC(ds, liegid)
        TabelleBezugVELDATEC = dt
    End Sub

End Class
