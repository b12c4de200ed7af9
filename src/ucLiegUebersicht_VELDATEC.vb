''' <summary>
''' The overview for the customer "VELDATEC": its master data and rent panels before the areas and
''' assignments.
''' </summary>
Public Class ucLiegUebersicht_VELDATEC
    Inherits ucLiegUebersicht

    Public Sub New()
        MyBase.New(New ucGrunddaten_VELDATEC, New ucMiete_VELDATEC, New ucMFlaechen, New ucMFlaechen2, New ucMZuweisungen)
    End Sub

End Class
