Imports GarlaRen

' The data layer (DBLayer, cDatenLoad) on the sample data (stubs/db/sample.sql): 100001 and 100002
' have data, 100003 has nothing assigned.
Public Class DataTests

    ''' <summary>
    ''' Each cell goes through ToString, so a DBNull cell reads as an empty string; that is why the
    ''' expected arrays below use "" for missing values.
    ''' </summary>
    Private Shared Function Column(dt As DataTable, name As String) As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r(name).ToString).ToArray()
    End Function

    <Fact>
    Public Sub Zuweisungen_CountsForPropertyAndNoneForEmptyOne()
        ' The one load object is reused for both properties, so the second LoadZuweisungen must
        ' replace the first table rather than add to it, or Rows(0) would still hold 100001's
        ' counts.
        Dim ds = TestHost.Open()
        ' These eleven column names pair position by position with the expected counts below:
        ' RaumGesamt 8, RaumBelegt 4, and so on.
        Dim names = {"RaumGesamt", "RaumBelegt", "Kosten", "Reinigung", "Flaechenzuw", "ParkplatzGesamt",
                     "ParkplatzBelegt", "TuerGesamt", "Zylinder", "Aufzug", "AufzugZug"}
        Dim load As New cDatenLoad

        load.LoadZuweisungen(ds, "100001")
        ' Assert.Equal compares the two sequences element by element, so reordering the names
        ' means reordering the expected strings too.
        Assert.Equal({"8", "4", "3", "3", "3", "3", "2", "4", "5", "2", "2"}, names.Select(Function(n) load.Zuweisungen.Rows(0)(n).ToString))

        load.LoadZuweisungen(ds, "100003")
        ' A property with nothing assigned still yields a row 0 holding zeros, not an empty table;
        ' on an empty table Rows(0) would throw.
        Assert.All(names, Sub(n) Assert.Equal("0", load.Zuweisungen.Rows(0)(n).ToString))
    End Sub

    <Fact>
    Public Sub Liegenschaft_ParcelsAreasAndTrafficShareOnlyForSelviVo()
        Dim ds = TestHost.Open("SelviVo")
        ' Only the first row is read; EZ and GRSTNR come back as one string per column, with each
        ' value followed by "; " and the trailing separator kept.
        Dim row As DataRow = DBLayer.GetDatenLiegenschaft(ds, "100001").Rows(0)
        Assert.Equal("150; 37; ", row("EZ"))
        Assert.Equal("120/1; 120/2; 88; ", row("GRSTNR"))
        ' The expected text is built with the same Format call the data layer output is compared
        ' against, so the thousands separator follows the current culture.
        Assert.Equal(Format(1170.5, "N0") & " m²", row("GRSTFlaeche"))
        ' Rooms without air space: 211 - 15.
        Assert.Equal(FormatNumber(196, 2), row("Nettoflaeche"))
        ' Traffic rooms 40 + 12.5 of 211 (the blank r_vst does not count).
        Assert.Equal(FormatNumber((211 - 52.5) / 211 * 100, 2), row("VSTLieg"))

        ' 900 after 1900 and 501 after 1501 are ids of their own.
        row = DBLayer.GetDatenLiegenschaft(ds, "100002").Rows(0)
        ' Each id is expected once, so 900 and 501 must not be lost as parts of 1900 and 1501.
        Assert.Equal({"1900; 900; ", "1501; 501; "}, {row("EZ"), row("GRSTNR")})

        ' The returned source is discarded and ds, opened for SelviVo, is queried again; the empty
        ' traffic share below holds only if this call changes what the data layer reads for that
        ' same ds.
        TestHost.Open("RenreDex")
        ' ToString turns a DBNull into "", so this passes whether VSTLieg is null or an empty
        ' string.
        Assert.Equal("", DBLayer.GetDatenLiegenschaft(ds, "100001").Rows(0)("VSTLieg").ToString)
    End Sub

    <Fact>
    Public Sub ObjekteSelviVo_NamesFromPnrsWithoutGivenUpObjectAndTrafficShare()
        Dim ds = TestHost.Open("SelviVo")
        ' The SelviVo query leaves out object 003, which the generic query at 416 still returns,
        ' so two rows come back here against three there.
        Dim dt = DBLayer.GetObjekteIDsByLiegIDSelviVo(ds, "100001")

        Assert.Equal({"Amtshaus Hauptgebäude", "Amtshaus Nebengebäude"}, Column(dt, "bez"))
        Dim haupt = dt.Rows(0)
        ' The five idents are read from the first object's row in this order; several persons for
        ' one ident are joined with "; ".
        Assert.Equal({"Mayr Anna", "Huber Karl", "Gruber Eva; Wagner Paul", "Wagner Paul", "Gruber Eva"},
                     {haupt("IdentObjektIntern"), haupt("IdentObjektExtern"), haupt("IdentHochbau"), haupt("IdentElektro"), haupt("IdentHKLS")})
        ' Column reads rows in query order, so Ebene follows the object order checked above.
        Assert.Equal({"2", "1"}, Column(dt, "Ebene"))
        Assert.Equal("2010", haupt("SanJahr").ToString)
        ' Object 001: traffic rooms 40 + 12.5 of 143; object 002 has no traffic area.
        Assert.Equal({FormatNumber((143 - 52.5) / 143 * 100, 2), "100"}, Column(dt, "vst"))
    End Sub

    <Fact>
    Public Sub ObjekteGeneric_IdentsFromPnrs()
        Dim ds = TestHost.Open("DRARALIO")
        ' Unlike the SelviVo query, bez here carries the object number in parentheses.
        Dim dt = DBLayer.GetObjekteIDsByLiegID(ds, "100001", "objid")

        Assert.Equal({"Amtshaus Hauptgebäude (001)", "Amtshaus Nebengebäude (002)", "Alte Remise (003)"}, Column(dt, "bez"))
        Assert.Equal({"Mayr Anna", "Mayr Anna", "Mayr Anna"}, Column(dt, "IdentObjektIntern"))
        ' An object without a person for an ident gives an empty cell, read as "" through Column.
        Assert.Equal({"Gruber Eva; Wagner Paul", "Gruber Eva", ""}, Column(dt, "IdentHochbau"))
        Assert.Equal({"Wagner Paul", "", ""}, Column(dt, "IdentElektro"))
        Assert.Equal({"Gruber Eva", "Wagner Paul", ""}, Column(dt, "IdentHKLS"))
        Assert.Equal("Hauptplatz 1, 4020 Musterstadt", dt.Rows(0)("adresse"))
    End Sub

    <Fact>
    Public Sub GrunddatenRenreDex_CompanyManagementAppraiserAndCaretaker()
        Dim ds = TestHost.Open("RenreDex")
        Dim row As DataRow = DBLayer.GetGrundDatenRenreDex(ds, "100001").Rows(0)

        ' The contact person field keeps its trailing ", ", while the caretaker fields at 437 join
        ' with ";" and no blank; the expected strings keep both forms exactly.
        Assert.Equal({"Stadtwerke Musterstadt GmbH", "Werkstraße 5", "+43 732 100 500", "office@stadtwerke.example", "Ing. Kurz, Mag. Lang, "},
                     {row("Firma"), row("Firmenadresse"), row("FirmenTel"), row("Firmenemail"), row("FirmenAnsprechperson")})
        Assert.Equal({"Hausverwaltung Nord GmbH", "Nordring 12", "+43 732 200 120", "4040 Musterstadt"},
                     {row("VerwaltungIdent"), row("VerwaltungAdresse"), row("VerwaltungTel"), row("VerwaltungPLZOrt")})
        ' SchaetzerTel is expected empty for this appraiser.
        Assert.Equal({"Sachverständigenbüro Berger", "Gutachtergasse 3", "4060 Bergheim", ""},
                     {row("SchaetzerIdent"), row("SchaetzerAdresse"), row("SchaetzerPLZOrt"), row("SchaetzerTel")})
        Assert.Equal({"Bauer Lisa;Pichler Franz", "2105;2106", "lisa.bauer@musterstadt.example;franz.pichler@musterstadt.example"},
                     {row("BetreuungIdent"), row("BetreuungKlappe"), row("BetreuungEmail")})
    End Sub

    <Fact>
    Public Sub VELDATEC_CurrentRentAreasContractsAndEnergyReferences()
        Dim ds = TestHost.Open("VELDATEC")

        ' Area 1003 is inactive, 1004 has ended; 1002's last tenant left 30 days ago.
        Dim areas = DBLayer.GetMieteVELDATEC(ds, "100001").Rows.Cast(Of DataRow).ToDictionary(Function(r) r("areal_id").ToString, Function(r) r("MieterDateTo").ToString)
        ' Only current, active areas become keys, so 1003 and 1004 are absent; ToDictionary throws
        ' on a duplicate areal_id, so each area must come back once.
        Assert.Equal(2, areas.Count)
        ' The expected end date is computed from today's date in dd.MM.yyyy form, so it moves with
        ' the day the test runs.
        Assert.Equal(Date.Today.AddYears(1).ToString("dd.MM.yyyy"), areas("1001"))
        ' An area whose last tenant has left stays in the result with an empty end date instead of
        ' being dropped.
        Assert.Equal("", areas("1002"))

        Dim contracts = DBLayer.GetVertragVELDATEC(ds, "100001")
        ' Column keeps query order, so these checks also fix the order in which the two contracts
        ' come back.
        Assert.Equal({"Anmietung Archivräume", "Mietvertrag Erdgeschoss"}, Column(contracts, "vertragsbezeichnung"))
        Assert.Equal({"Verhandlungsverfahren", "Direktvergabe"}, Column(contracts, "Verfahrensart"))
        Assert.Equal("Stadtwerke Musterstadt GmbH", contracts.Rows(0)("Auftragnehmer"))

        Dim energy = DBLayer.GetBezugVELDATEC(ds, "100001")
        Assert.Equal({"Heizung Hauptgebäude", "Personal"}, Column(energy, "Kommentar"))
        Assert.Equal({"Beheizte Fläche", "Mitarbeiter"}, Column(energy, "bezgrname"))
        ' CDec makes the check independent of the column's numeric type; 108 is also the heated
        ' area shown by the area panels.
        Assert.Equal(108D, CDec(energy.Rows(0)("menge")))
    End Sub

    <Fact>
    Public Sub Brandschutz_PlanFromDocumentsForSelviVoAndFromRecordsOtherwise()
        Dim ds = TestHost.Open("SelviVo")
        Dim load As New cDatenLoad
        ' The same load object is reused across properties and variants; each call overwrites
        ' Brandschutzplan.
        load.LoadDatenBrandschutzplan(ds, "100001")
        Assert.Equal("Ja", load.Brandschutzplan)
        load.LoadDatenBrandschutzplan(ds, "100002")
        Assert.Equal("Nein", load.Brandschutzplan)

        TestHost.Open("RenreDex")
        load.LoadDatenBrandschutzplan(ds, "100001")
        Assert.Equal("Ja", load.Brandschutzplan)
        ' A property with no record gives String.Empty, not the "Nein" that the SelviVo branch
        ' gives for 100002.
        load.LoadDatenBrandschutzplan(ds, "100003")
        Assert.Equal(String.Empty, load.Brandschutzplan)

        ' GetBrandschutz sets a Boolean property that is read back right after each call.
        load.GetBrandschutz(ds, "100001")
        Assert.True(load.Brandschutz)
        load.GetBrandschutz(ds, "100003")
        Assert.False(load.Brandschutz)
    End Sub

    <Fact>
    Public Sub RenreDex_OneControlPerCurrentContractAndRentalAreaWithCurrentPrice()
        Dim ds = TestHost.Open("RenreDex")
        Dim load As New cDatenLoad

        ' Each current contract becomes a user control; the test reads its tbBezeichnung box and
        ' sorts the names, so control order does not matter.
        load.LoadVertragInfoRenreDex(ds, "100001")
        ' Contract 5 has ended; 3 has no end.
        Assert.Equal({"Anmietung Archivräume", "Mietvertrag Erdgeschoss", "Parkplatzvermietung", "Wartungsvertrag Lift"},
                     load.SparkasseVertragsdaten.Select(Function(uc) uc.Controls.Find("tbBezeichnung", True)(0).Text).OrderBy(Function(s) s))
        ' The open-ended price of contract 1 comes before contract 2's.
        Assert.Equal(1100.0, load.AktuellerPreis)

        ' Rental areas likewise become controls, read through tbName; three remain.
        load.LoadMieterInfoRenreDex(ds, "100001")
        ' Area 1003 is inactive.
        Assert.Equal({"Büro EG links", "Büro EG rechts", "Lager"},
                     load.SparkasseMietedaten.Select(Function(uc) uc.Controls.Find("tbName", True)(0).Text).OrderBy(Function(s) s))
    End Sub

End Class
