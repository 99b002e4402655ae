' Declares the empty FormPreguntaDeniega class in this namespace.
Namespace Delegacionesv2
Public Class FormPreguntaDeniega

End Class
End Namespace
