' Stand-in for the host's sign-in and rights service (DRARALIOSecure). Not rebuilt: one policy
' answers for every name; a test may set its values. The signed-in user is the OS user.

Namespace DRARALIOSecure

    Public Class DRARALIOSecurityPolicy
        Public Property AllowWrite As Boolean = False
        Public Property GroupLevel As Integer = 1000
    End Class

    Public Class DRARALIOUser
        Public ReadOnly Property Name As String = Environment.UserName
    End Class

    Public NotInheritable Class DRARALIOSecurityProvider
        ''' <summary>The one policy handed out for every name.</summary>
        Public Shared ReadOnly Property Policy As New DRARALIOSecurityPolicy
        Public Shared ReadOnly Property CurrentUser As New DRARALIOUser

        Public Shared Function GetInheritedSecPolicy(name As String) As DRARALIOSecurityPolicy
            Return Policy
        End Function

        Public Shared Function GetInheritedSecPolicyProjectDependend(name As String, id As String) As DRARALIOSecurityPolicy
            Return Policy
        End Function
    End Class

End Namespace
