Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure

''' <summary>
''' The overview for the customer "RenreDex": its master data (handed the plug-in manager), the
''' areas and assignments, and the current contracts with the current price and rental areas.
''' </summary>
Public Class ucLiegUebersicht_RenreDex
    Inherits ucLiegUebersicht

    ''' <summary>
    ''' A typed reference to the first panel, taken from m_list in the constructor, so that the
    ''' Pluginmanager setter can pass the manager on to it.
    ''' </summary>
    Private ReadOnly m_ucGrunddaten As ucGrunddaten_RenreDex

    ''' <summary>
    ''' Overridden so that the master data panel also receives the manager. The base setter runs
    ''' first and subscribes to ExtensionPointChangedEvent.
    ''' </summary>
    Public Overrides Property Pluginmanager() As Object
        Get
            Return MyBase.Pluginmanager
        End Get
        Set(ByVal value As Object)
            MyBase.Pluginmanager = value
            ' The panel was constructed with Nothing, because the manager is known only once the
            ' host sets this property.
            m_ucGrunddaten.Pluginmanager = CType(value, PlugInManager)
        End Set
    End Property

    Public Sub New()
        ' The base constructor turns the panels into rows in this order, and the worker loads them
        ' in this same order, so ucVertraege comes last in both.
        MyBase.New(New ucGrunddaten_RenreDex(Nothing), New ucMFlaechen, New ucMFlaechen2, New ucMZuweisungen, New ucVertraege)
        ' m_list(0) is the first panel passed above, because the base constructor adds the panels
        ' in parameter order.
        m_ucGrunddaten = CType(m_list(0), ucGrunddaten_RenreDex)
    End Sub

    ''' <summary>
    ''' The current contracts with the current price, and the rental areas: one ucVertragsdaten per
    ''' contract and one ucMietedaten per rental area, built by cDatenLoad on the worker thread and
    ''' placed here on the UI thread.
    ''' </summary>
    Private Class ucVertraege
        Inherits UserControl
        Implements IAsyncUsercontrol

        ''' <summary>
        ''' Holds the contract and rental-area data between LoadDataAsync on the worker thread and
        ''' PresentData on the UI thread.
        ''' </summary>
        Private tUC As New cDatenLoad
        Private ReadOnly flpVertraege As New FlowLayoutPanel
        Private ReadOnly flpMietflaechen As New FlowLayoutPanel
        Private ReadOnly tbAktuellerPreis As New TextBox

        Public Sub New()
            ' The five rows are, in order: price, contracts title, contracts list, rental areas
            ' title, rental areas list.
            Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 5}
            tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 110))
            tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            ' Absolute heights: 28 for the price row, 24 for each title and 284 for the contract
            ' list. The rental-area list in the fifth row takes the remaining height.
            For Each h As Single In {28, 24, 284, 24}
                tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, h))
            Next
            tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            tbAktuellerPreis.ReadOnly = True
            tbAktuellerPreis.Width = 150
            tbAktuellerPreis.BackColor = TORTERIO.TORTERIO_Theming.Theming.CurrentTheme.InfoColor
            tlp.Controls.Add(New Label With {.Text = "Aktueller Preis:", .AutoSize = True, .Margin = New Padding(3, 6, 3, 0)}, 0, 0)
            tlp.Controls.Add(tbAktuellerPreis, 1, 0)
            Dim row As Integer = 1
            ' Each pass puts its title in the current row and its list in the row below. The first
            ' pass fills rows 1 and 2, the second fills rows 3 and 4.
            For Each item In {New With {.Titel = "Aktuelle Verträge", .Liste = flpVertraege}, New With {.Titel = "Mietflächen", .Liste = flpMietflaechen}}
                Dim lbl As New Label With {.Text = item.Titel, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold), .Margin = New Padding(3, 6, 3, 0)}
                tlp.Controls.Add(lbl, 0, row)
                tlp.SetColumnSpan(lbl, 2)
                item.Liste.Dock = DockStyle.Fill
                item.Liste.AutoScroll = True
                item.Liste.FlowDirection = FlowDirection.TopDown
                ' TopDown without wrapping stacks the entries in a single column, and AutoScroll
                ' scrolls them vertically.
                item.Liste.WrapContents = False
                tlp.Controls.Add(item.Liste, 0, row + 1)
                tlp.SetColumnSpan(item.Liste, 2)
                row += 2
            Next
            Controls.Add(tlp)
            ' The base constructor reads this height when sizing the panel's row, giving 560 + 6 =
            ' 566.
            Size = New Size(930, 560)
        End Sub

        Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
            tbAktuellerPreis.Text = ""
            For Each flp As FlowLayoutPanel In {flpVertraege, flpMietflaechen}
                ' The controls are copied into a list first, because disposing a control removes
                ' it from flp.Controls while the loop is still walking it.
                For Each c As Control In flp.Controls.Cast(Of Control).ToList()
                    c.Dispose()
                Next
            Next
        End Sub

        Public Sub LoadDataAsync(ds As TORTERIODataSource, liegid As String, PlugInManager As PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
            ' Both loads run on the worker thread and touch none of this panel's controls.
            tUC.LoadVertragInfoRenreDex(ds, liegid)
            tUC.LoadMieterInfoRenreDex(ds, liegid)
        End Sub

        Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
            ' The price is shown with two decimals in the current culture's number format. For
            ' example, 1234.5 becomes "1.234,50 €" under German settings.
            tbAktuellerPreis.Text = FormatNumber(tUC.AktuellerPreis, 2) & " €"
            ' The controls built during the load are placed here on the UI thread. ClearData
            ' disposes them before the next load.
            flpVertraege.Controls.AddRange(tUC.SparkasseVertragsdaten.ToArray())
            flpMietflaechen.Controls.AddRange(tUC.SparkasseMietedaten.ToArray())
        End Sub
    End Class

End Class
