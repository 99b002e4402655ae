Namespace WelveVo
''' <summary>
''' Text helpers of the NIE forms.
''' </summary>
Public Module Funciones
    ''' <summary>
    ''' The digits of the text, in order; everything else is dropped ("3º B" gives "3").
    ''' </summary>
    Public Function SoloNumeros(ByVal texto As String) As String
        Return New String(texto.Where(Function(c) Char.IsDigit(c)).ToArray())
    End Function
End Module
End Namespace

Namespace cnabogacia
Public Module Funciones
    ''' <summary>
    ''' The character as text when it is a letter or a digit, else "".
    ''' </summary>
    Public Function SoloAlfaNumerico(ByVal caracter As Char) As String
        Return If(Char.IsLetterOrDigit(caracter), caracter.ToString(), "")
    End Function
End Module
End Namespace
