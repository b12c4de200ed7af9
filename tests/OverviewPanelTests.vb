Imports System.Reflection
Imports GarlaRen
Imports DRARALIOSecure

' The master-data, area, assignment, plan, responsibility and rent panels on the sample data
' (stubs/db/sample.sql), each loaded with its own LoadDataAsync + PresentData and read through the
' controls it shows.
Public Class OverviewPanelTests

    ''' <summary>
    ''' Searches all nested controls and takes the first match; a missing name leaves an empty array
    ''' whose index throws, failing the test.
    ''' </summary>
    Private Shared Function Shown(panel As Control, name As String) As Control
        Return panel.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Returns the texts in the order the names are given, so each expected array must follow that
    ''' order.
    ''' </summary>
    Private Shared Function Texts(panel As Control, ParamArray names() As String) As String()
        Return names.Select(Function(n) Shown(panel, n).Text).ToArray()
    End Function

    Private Shared Function Cells(panel As Control, grid As String, column As String) As String()
        ' FormattedValue gives the text as the grid shows it; the grid must have bound rows, which
        ' is why grid tests wrap the panel in InForm.
        Return DirectCast(Shown(panel, grid), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(column).FormattedValue.ToString).ToArray()
    End Function

    ''' <summary>
    ''' Runs LoadDataAsync and then PresentData on the panel and hands the same panel back, so a
    ''' test can build, load and read it in one expression; Nothing goes in as the third argument,
    ''' where 627 passes a PlugInManager.
    ''' </summary>
    Private Shared Function Loaded(Of T As {Control, IAsyncUsercontrol})(panel As T, ds As TORTERIODataSource, liegid As String) As T
        panel.LoadDataAsync(ds, liegid, Nothing)
        panel.PresentData()
        Return panel
    End Function

    Private Shared Function InForm(panel As Control) As Form
        ' A grid binds its rows once it is in a shown form.
        Dim f As New Form
        f.Controls.Add(panel)
        ' The caller disposes the returned form with Using, which also disposes the panel added to
        ' it.
        f.Show()
        Return f
    End Function

    ' Master data.

    <Fact>
    Public Sub MGrunddatenSelviVo_ShowsPropertyAndObjects()
        Dim p = Loaded(New ucMGrunddaten_SelviVo, TestHost.Open("SelviVo"), "100001")

        ' tbLGVST shows the property's traffic share: (211 - 52.5) / 211 * 100 = 75.12 with two
        ' decimals, the same value as VSTLieg in the data tests.
        Assert.Equal({"Amtshaus Hauptplatz", "150; 37; ", "Musterstadt (Stadt)/Musterstadt", "Rathausgasse 2", FormatNumber((211 - 52.5) / 211 * 100, 2)},
                     Texts(p, "tbWirtschaftskoerper", "tbEZ", "tbBezirk", "tbNebenadresse", "tbLGVST"))
        Dim lv = DirectCast(Shown(p, "lvObjekt"), ListView)
        Assert.Equal(2, lv.Items.Count)
        ' The first nine subitems of object 001; the last is its share (143 - 52.5) / 143 * 100 =
        ' 63.29.
        Assert.Equal({"Amtshaus Hauptgebäude", "Hauptplatz 1", "1912", "2010", "X", "2", "Verwaltung", "BF", FormatNumber((143 - 52.5) / 143 * 100, 2)},
                     lv.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(9).Select(Function(s) s.Text))
        ' Object 002 has no traffic area, so its share is 100.
        Assert.Equal({"BF-T", "100"}, {lv.Items(1).SubItems(7).Text, lv.Items(1).SubItems(8).Text})
    End Sub

    <Fact>
    Public Sub GrunddatenRenreDex_ShowsValuesOnlyUpToGroupLevel500()
        Dim ds = TestHost.Open("RenreDex")
        ' Policy is reached through the type, so the level is shared; the old value is saved and
        ' restored in Finally, so a failed assertion does not leave 500 or 501 behind.
        Dim policy = DRARALIOSecurityProvider.Policy
        Dim level = policy.GroupLevel
        Try
            policy.GroupLevel = 500
            Dim p = Loaded(New ucGrunddaten_RenreDex(New TORTERIO.PlugInLib.PlugInManager), ds, "100001")
            Assert.Equal({FormatNumber(2500000, 2) & " €", FormatNumber(850000, 2) & " €", "15.01.2023", "30.06.2021"},
                         Texts(p, "tbVerkehrswert", "tbRestbuchwert", "tbDTVerkehrswert", "tbDTRestbuchwert"))
            Assert.Equal({"Stadtwerke Musterstadt GmbH", "Hausverwaltung Nord GmbH", "Sachverständigenbüro Berger", "Bauer Lisa;Pichler Franz"},
                         Texts(p, "tbFirmaVertrag", "tbFirmaVerwaltung", "tbNameSchaetzer", "tbNameHT"))

            ' Only PresentData runs again, with no new load, so the level check happens when
            ' values are shown: at 501 both amounts read "0".
            policy.GroupLevel = 501
            p.PresentData()
            Assert.Equal({"0", "0"}, Texts(p, "tbVerkehrswert", "tbRestbuchwert"))

            ' 100003 has no valuation dates (NULL): their boxes stay empty, and no error is shown.
            p.ClearData()
            ' The load and present of 100003 run inside MessageBoxesShownBy, whose result must be
            ' 0.
            Assert.Equal(0, TestHost.MessageBoxesShownBy(Sub() Loaded(p, ds, "100003")))
            ' The value box still reads "0" because the level is still 501; the two date boxes are
            ' empty rather than holding a default date.
            Assert.Equal({"0", "", ""}, Texts(p, "tbVerkehrswert", "tbDTVerkehrswert", "tbDTRestbuchwert"))
        Finally
            policy.GroupLevel = level
        End Try
    End Sub

    <Fact>
    Public Sub GrunddatenVELDATEC_ShowsParcelsAndObjects()
        Dim p = Loaded(New ucGrunddaten_VELDATEC, TestHost.Open("VELDATEC"), "100001")

        ' The parcel text is compared exactly, including its leading blank and the two blanks
        ' after each "; ".
        Assert.Equal({Format(1170.5, "N0") & " m²", " GSTNR:120/1,EZNR:150;  GSTNR:120/2,EZNR:150;  GSTNR:88,EZNR:37; ", "Musterstadt (Stadt), Musterstadt", "SAP-100001"},
                     Texts(p, "tbGrundbuch", "tbGrundstuecke", "tbBezirkGem", "tbSAP"))
        Dim lv = DirectCast(Shown(p, "lvObjekt"), ListView)
        ' The generic panel also lists object 003, which the SelviVo panel leaves out.
        Assert.Equal({"001", "002", "003"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal({"Amtshaus Hauptgebäude (001)", "1912"}, {lv.Items(0).SubItems(1).Text, lv.Items(0).SubItems(2).Text})
    End Sub

    ' Areas (net 211 of which 15 air space, gross 310.5, heated 108, cooled 38, without NOF 85.5).

    <Fact>
    Public Sub Flaechen_ShowAreasAndConstructionShare()
        Dim ds = TestHost.Open("SelviVo")
        Dim s = Loaded(New ucMFlaechen_SelviVo, ds, "100001")
        ' Worked values: net 211 less 15 air space is 196; 99.5 equals 310.5 - 211, and
        ' tbBerechnung is 99.5 / 310.5 * 100 = 32.04.
        Assert.Equal({FormatNumber(196, 2), FormatNumber(310.5, 2), FormatNumber(99.5, 2), FormatNumber(99.5 / 310.5 * 100, 2), "108", "38", FormatNumber(15, 2), FormatNumber(211, 2)},
                     Texts(s, "tbNetto", "tbBrutto", "tbFaktor", "tbBerechnung", "tbBeheizt", "tbGekuehlt", "tbLuftraum", "tbNettgeschoss"))

        Dim g = Loaded(New ucMFlaechen, ds, "100001")
        ' The generic panel shows net 211 unformatted and tbFaktor as the ratio 310.5 / 211 =
        ' 1.47; CStr keeps 85.5 in the current culture's decimal separator.
        Assert.Equal({"211", CStr(85.5), CStr(310.5), FormatNumber(310.5 / 211, 2), "108", "38"},
                     Texts(g, "tbNetto", "tbNettoflaecheOhneNOF", "tbBrutto", "tbFaktor", "tbBeheizt", "tbGekuehlt"))
    End Sub

    ' Assignment counts and shares.

    <Fact>
    Public Sub MZuweisungen_ShowsCountsAndShares()
        ' These counts match the ones LoadZuweisungen returns for 100001 in the data tests.
        Dim p = Loaded(New ucMZuweisungen, TestHost.Open(), "100001")

        Assert.Equal({"8", "4", "3", "2", "4", "5"}, Texts(p, "tbRaumGesamt", "tbRaumBelegt", "tbParkplatzGesamt", "tbParkplatzBelegt", "tbTuerGesamt", "tbZylinder"))
        ' Shares are occupied over total times 100: rooms 4 / 8 = 50.00, parking 2 / 3 = 66.67,
        ' cylinders 5 / 4 = 125.00, so a share above 100 is expected here.
        Assert.Equal({FormatNumber(4 / 8 * 100, 2), FormatNumber(2 / 3 * 100, 2), FormatNumber(5 / 4 * 100, 2)},
                     Texts(p, "tbRaumBelegtPro", "tbParkplatzBelegtPro", "tbZylinderPro"))
    End Sub

    ' Plans from the host's tree, the fire-safety plan from the plan folder, fire-safety records.

    <Fact>
    Public Sub MFlaechen2_ShowsPlansFromTreeAndFireSafetyPlanFromFolder()
        ' Both folder names are set under the keys held in cDatenLoad before the panel is loaded.
        TORTERIO.PropertyService.Set(cDatenLoad.FOLDER_PLANARCHIV, "planarchiv")
        TORTERIO.PropertyService.Set(cDatenLoad.FOLDER_BRANDSCHUTZPLAENE, "brandschutz")
        Dim manager As New TORTERIO.PlugInLib.PlugInManager
        ' The tree is registered under its own Name with a project folder beside the test
        ' assembly; this manager, not Nothing as in Loaded, is passed to LoadDataAsync.
        manager.Register(GarlaRenHost.FmsBaum.Name, New GarlaRenHost.FmsBaum(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "project")))
        Dim ds = TestHost.Open("SelviVo")
        Dim p As New ucMFlaechen2

        ' 100002 has no fire-safety plan document, but a plan in its plan folder.
        p.LoadDataAsync(ds, "100002", manager)
        p.PresentData()
        ' For 100002 every box shows "Ja", the fire-safety plan box included.
        Assert.Equal({"Ja", "Ja", "Ja", "Ja", "Ja", "Ja"}, Texts(p, "tbBestandsplan", "tbSchnitte", "tbAussenanlageplan", "tbAnsichten", "tbBrandschutzplan", "tbBrand"))

        ' The same panel is reloaded for 100003, and each box must switch to "Nein", so no value
        ' from the earlier load may stay.
        p.LoadDataAsync(ds, "100003", manager)
        p.PresentData()
        Assert.Equal({"Nein", "Nein", "Nein", "Nein", "Nein", "Nein"}, Texts(p, "tbBestandsplan", "tbSchnitte", "tbAussenanlageplan", "tbAnsichten", "tbBrandschutzplan", "tbBrand"))
    End Sub

    ' Responsibilities.

    <Fact>
    Public Sub ZustaendigkeitenSelviVo_ShowsResponsiblesAdditionalPersonsAndDocuments()
        Dim p As New ucZustaendigkeiten_SelviVo
        ' The grid binds its rows only in a shown form; Using disposes the form and the panel at
        ' the end.
        Using InForm(p)
            Loaded(p, TestHost.Open("SelviVo"), "100001")

            Dim obj = DirectCast(Shown(p, "lvObjekt"), ListView)
            Assert.Equal(2, obj.Items.Count)
            Assert.Equal({"Amtshaus Hauptgebäude", "Mayr Anna", "Gruber Eva; Wagner Paul", "Gruber Eva", "Wagner Paul", "Huber Karl"},
                         obj.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))

            Dim pers = DirectCast(Shown(p, "lvZusaetzlichePerson"), ListView)
            ' The first header is the object column BT.
            Assert.Equal({"Hülle", "Wartung", "Hausverwaltung", "Schätzer", "T-Reinigung"}, pers.Columns.Cast(Of ColumnHeader).Skip(1).Select(Function(c) c.Text))
            ' Row 1 is object 002: its number first, then one cell per header, empty where no
            ' person is set.
            Assert.Equal({"002", "", "Gruber Eva", "Hausverwaltung Nord GmbH", "", "Steiner Maria"},
                         pers.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))

            Assert.Equal({"Mietvertrag EG", "Übergabeprotokoll EG", "Hausordnung Nebengebäude"}, Cells(p, "dgMieter", "colDokname"))
            ' Each document row shows "x" in its document column.
            Assert.Equal({"x", "x", "x"}, Cells(p, "dgMieter", "colDok"))
        End Using
    End Sub

    <Fact>
    Public Sub ZustaendigkeitenSelviVo_ClickOnDocumentSavesItToTempFolder()
        Dim p As New ucZustaendigkeiten_SelviVo
        Using InForm(p)
            Loaded(p, TestHost.Open("SelviVo"), "100001")
            Dim dg = DirectCast(Shown(p, "dgMieter"), DataGridView)
            Dim expected As Byte() = System.Text.Encoding.UTF8.GetBytes("Mietvertrag Erdgeschoss (Beispiel)")
            Dim temp As String = TORTERIO.Utilites.Info.TempFolder
            ' The txt files already present are recorded, so only files created by the click
            ' count.
            Dim before As New HashSet(Of String)(IO.Directory.GetFiles(temp, "*.txt"))

            ' The saved file is then opened with the machine's program for it; where there is none,
            ' the control shows the error, and that box is closed here.
            TestHost.MessageBoxesShownBy(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(dg, {New DataGridViewCellEventArgs(dg.Columns("colDok").Index, 0)}))

            ' A file counts only if it is new and its bytes equal the expected UTF-8 text exactly.
            Dim saved = IO.Directory.GetFiles(temp, "*.txt").Where(Function(f) Not before.Contains(f) AndAlso IO.File.ReadAllBytes(f).SequenceEqual(expected)).ToList()
            ' The files are deleted before the assertion, so the temp folder is cleared even when
            ' the count is wrong.
            saved.ForEach(Sub(f) IO.File.Delete(f))
            Assert.Single(saved)
        End Using
    End Sub

    ' Rent, contracts, energy.

    <Fact>
    Public Sub MieteVELDATEC_ShowsAreasContractsAndEnergyReferences()
        Dim p As New ucMiete_VELDATEC
        Using InForm(p)
            Loaded(p, TestHost.Open("VELDATEC"), "100001")

            ' Name and end date are paired per row with Zip and then sorted, so the check does not
            ' depend on row order; the area with no current tenant has an empty date after the
            ' bar.
            Dim areas = Cells(p, "dgMiete", "colname").Zip(Cells(p, "dgMiete", "colDatumBis"), Function(n, d) n & "|" & d).OrderBy(Function(s) s)
            Assert.Equal({"Büro EG links|" & Date.Today.AddYears(1).ToString("dd.MM.yyyy"), "Büro EG rechts|"}, areas)
            Assert.Equal({"Anmietung Archivräume", "Mietvertrag Erdgeschoss"}, Cells(p, "dgVertrag", "colBez"))
            Assert.Equal({"Heizung Hauptgebäude", "Personal"}, Cells(p, "dgBezugEnergie", "colKommentar"))
        End Using
    End Sub

End Class
