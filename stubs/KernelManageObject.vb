' Stand-in for the site builder's base of manage objects, which these machines lack.
Namespace KernelManageObject

    Public Class CLMManageObject
    End Class

End Namespace
