' Declares the empty FormPreguntaAcepta class in this namespace.
Namespace Delegacionesv2
Public Class FormPreguntaAcepta

End Class
End Namespace
