' Stand-in for the host program's services (TORTERIO): settings, session values, logging, temp
' folder, theme colours and the themed list and grid controls. Not the real host.

Namespace TORTERIO

    ''' <summary>The host's settings, set by the host program.</summary>
    Public NotInheritable Class PropertyService
        Private Shared ReadOnly m_Values As New Dictionary(Of String, Object)

        Public Shared Function [Get](Of T)(key As String, defaultValue As T) As T
            Dim v As Object = Nothing
            SyncLock m_Values
                If Not m_Values.TryGetValue(key, v) Then Return defaultValue
            End SyncLock
            Return CType(Convert.ChangeType(v, GetType(T)), T)
        End Function

        Public Shared Sub [Set](key As String, value As Object)
            SyncLock m_Values
                m_Values(key) = value
            End SyncLock
        End Sub
    End Class

    Public Class SessionValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Key As String
        Public ReadOnly Property NewValue As Object

        Public Sub New(key As String, newValue As Object)
            Me.Key = key
            Me.NewValue = newValue
        End Sub
    End Class

    ''' <summary>Session values that the host and its plug-ins publish to each other.</summary>
    Public NotInheritable Class SessionService
        Public Shared Event SessionValueChanged(sender As Object, e As SessionValueChangedEventArgs)

        Public Shared Sub [Set](sender As Object, key As String, value As Object)
            RaiseEvent SessionValueChanged(sender, New SessionValueChangedEventArgs(key, value))
        End Sub
    End Class

    Public NotInheritable Class LogHandler
        Public Shared Sub LogError(source As Type, text As String, ex As Exception)
            Console.Error.WriteLine("ERROR " & source.Name & ": " & text & If(ex Is Nothing, "", " - " & ex.ToString()))
        End Sub

        Public Shared Sub ShowError(source As Type, text As String, ex As Exception)
            LogError(source, text, ex)
            MessageBox.Show(text, source.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class

    ''' <summary>The host's themed controls: plain subclasses here.</summary>
    Public Class TORTERIO_ListView
        Inherits ListView
    End Class

    Public Class TORTERIO_DataGridView
        Inherits DataGridView
    End Class

    Public Class TORTERIO_LinkColumn
        Inherits DataGridViewLinkColumn
    End Class

End Namespace

Namespace TORTERIO.Utilites
    Public NotInheritable Class Info
        Public Shared ReadOnly Property TempFolder As String
            Get
                Return IO.Path.GetTempPath()
            End Get
        End Property
    End Class
End Namespace

Namespace TORTERIO.TORTERIO_Theming
    Public Class Theming
        Public Shared ReadOnly Property CurrentTheme As New Theming

        ''' <summary>Background of read-only information fields.</summary>
        Public ReadOnly Property InfoColor As Color = Color.FromArgb(240, 244, 248)
        Public ReadOnly Property AccentColor As Color = Color.FromArgb(0, 94, 160)
    End Class
End Namespace
