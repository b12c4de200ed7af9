' The panels ucMGrunddaten, ucBezugsgroessen_SelviVo, ucVertragsdaten and ucMietedaten on the
' sample data (stubs/db/sample.sql), read through the controls they show.
Public Class PanelTests

    ''' <summary>
    ''' Controls.Find with True also searches nested containers, and (0) takes the first match. A
    ''' name that no control has throws an index error instead of failing an assertion.
    ''' </summary>
    Private Shared Function Shown(panel As Control, name As String) As Control
        Return panel.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' The caller disposes the returned form with Using, and the panel, as one of its child
    ''' controls, is disposed with it.
    ''' </summary>
    Private Shared Function InForm(panel As Control) As Form
        ' A grid binds its rows once it is in a form.
        Dim f As New Form
        f.Controls.Add(panel)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub MGrunddaten_ShowsPropertyAndObjects()
        ' This test places no wait between LoadDataAsync and PresentData, so the assertions check
        ' whatever PresentData shows once the load call has returned.
        Dim ds = TestHost.Open("DRARALIO")
        Dim p As New GarlaRen.ucMGrunddaten
        p.LoadDataAsync(ds, "100001", Nothing)
        p.PresentData()

        Assert.Equal("Amtshaus Hauptplatz", Shown(p, "tbWirtschaftskoerper").Text)
        Assert.Equal("Hauptplatz 1, 4020 Musterstadt", Shown(p, "tbAnschrift").Text)
        ' Each number is followed by "; ", including the last, so two numbers give this text.
        Assert.Equal("150; 37; ", Shown(p, "tbEZ").Text)
        Assert.Equal("Musterstadt (Stadt)/Musterstadt", Shown(p, "tbBezirk").Text)
        Dim lv = DirectCast(Shown(p, "lvObjekt"), ListView)
        Assert.Equal(3, lv.Items.Count)
        ' The list has three rows; the assertions depend on this one being second.
        Dim haupt = lv.Items(1)
        Assert.Equal("Amtshaus Hauptgebäude (001)", haupt.Text)
        ' SubItems(0) is the item's own text, so SubItems(4) is the fifth column.
        Assert.Equal("X", haupt.SubItems(4).Text)
        Assert.Equal("Gruber Eva; Wagner Paul", haupt.SubItems(6).Text)
    End Sub

    <Fact>
    Public Sub BezugsgroessenSelviVo_ShowsOpenQuantities()
        ' With no argument, the customer is SelviVo.
        Dim ds = TestHost.Open()
        Dim p As New GarlaRen.ucBezugsgroessen_SelviVo
        Using InForm(p)
            p.LoadDataAsync(ds, "100001", Nothing)
            p.PresentData()

            Dim dg = DirectCast(Shown(p, "dgBezugsgroessen"), DataGridView)
            ' Assert.Equal compares the sequences element by element, so the grid rows must come
            ' in exactly this order.
            Assert.Equal({"Arbeitsplätze", "Besucher pro Jahr", "Nutzfläche"},
                         dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colBezugsgroesse").Value.ToString))
            ' The expectation is derived from the date two years before today and formatted
            ' dd.MM.yyyy, the same way the cell's FormattedValue must read.
            Assert.Equal(Date.Today.AddYears(-2).ToString("dd.MM.yyyy"), dg.Rows(0).Cells("colDateFrom").FormattedValue)
        End Using
    End Sub

    <Fact>
    Public Sub ClearData_EmptiesLoadedPanels()
        ' Only the grid panel is put in a form, because its rows bind only there; ucMGrunddaten is
        ' checked without being shown.
        Dim ds = TestHost.Open("DRARALIO")
        Dim g As New GarlaRen.ucMGrunddaten
        Dim b As New GarlaRen.ucBezugsgroessen_SelviVo
        Using InForm(b)
            ' Each panel goes through the full load, present and clear sequence before the next,
            ' so ClearData is tested on panels that have already shown data.
            For Each p In New GarlaRen.IAsyncUsercontrol() {g, b}
                p.LoadDataAsync(ds, "100001", Nothing)
                p.PresentData()
                p.ClearData()
            Next

            Assert.Equal("", Shown(g, "tbLiegID").Text)
            Assert.Empty(DirectCast(Shown(g, "lvObjekt"), ListView).Items)
            Assert.Equal(0, DirectCast(Shown(b, "dgBezugsgroessen"), DataGridView).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Vertragsdaten_ShowsContract()
        Dim ds = TestHost.Open("RenreDex")
        ' This panel is filled by its constructor, so the assertions follow construction directly.
        Dim p As New GarlaRen.ucVertragsdaten(ds, "100001", 1)

        Assert.Equal("Vermietung", Shown(p, "tbTyp").Text)
        Assert.Equal("Mietvertrag Erdgeschoss", Shown(p, "tbBezeichnung").Text)
        Assert.Equal("Stadtwerke Musterstadt GmbH", Shown(p, "tbAuftragnehmer").Text)
        ' The expected end date is three years after today.
        Assert.Equal(Date.Today.AddYears(3).ToString("dd.MM.yyyy"), Shown(p, "tbLaufzeitBis").Text)
        Assert.Equal("3 Monate", Shown(p, "tbKuendigungsfrist").Text)
        Assert.Equal("Quartalsende", Shown(p, "tbKuendigungsfristzum").Text)
    End Sub

    <Fact>
    Public Sub Mietedaten_ShowsAreaAndLatestTenantEnd()
        Dim ds = TestHost.Open("RenreDex")
        ' This panel is also filled in its constructor, here for the key "1001".
        Dim p As New GarlaRen.ucMietedaten(ds, "1001")

        Assert.Equal("Büro EG links", Shown(p, "tbName").Text)
        Assert.Equal("Vermietete Bürofläche", Shown(p, "tbDesc").Text)
        Assert.Equal(Date.Today.AddYears(1).ToString("dd.MM.yyyy"), Shown(p, "tbMieterBis").Text)
    End Sub

End Class
