' Contract for user controls that load data from a data source, present it, and clear it.
Imports TORTERIO.XMLStructure
Imports TORTERIO.PlugInLib

Public Interface IAsyncUsercontrol

    Sub LoadDataAsync(ds As TORTERIODataSource, liegid As String, PlugInManager As PlugInManager)

    Sub PresentData()

    Sub ClearData()

End Interface
