' Two module-level strings that any code in the project can read or overwrite.
Namespace Delegacionesv2
Module DelegacionesUSer
    Public DNIUsusaio As String
    Public NumDelegacion As String
End Module
End Namespace
