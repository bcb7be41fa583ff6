' Stand-ins for the program's missing decoder of its hidden strings and resource names. They
' decode nothing: each returns its key as text.
Friend NotInheritable Class StringResources
    Friend Shared Function bytf(ByVal n As Integer) As String
        Return StringLookup.Decode(n)
    End Function
End Class

Friend NotInheritable Class StringLookup
    Friend Shared Function Decode(ByVal n As Integer) As String
        Return CStr(n)
    End Function
End Class
