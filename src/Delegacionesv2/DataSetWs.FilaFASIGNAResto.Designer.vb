Option Strict Off
Option Explicit On

Namespace Delegacionesv2
Partial Public Class DataSetWs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FASIGNARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDONIF() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDONIFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDONIF' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDONIFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOFIJO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOFIJOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOFIJO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOFIJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOMOVIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOMOVILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOMOVIL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOMOVILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PAIS() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.PAISColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PAIS' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.PAISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NLISTADO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NLISTADOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NLISTADO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NLISTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property IDEXP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.IDEXPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDEXP' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.IDEXPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDONOMBRE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDONOMBRE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDONOMBRE1' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDONOMBRE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOAPE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOAPE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOAPE1' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOAPE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOAPE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOAPE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOAPE2' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOAPE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property JURISDICCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.JURISDICCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'JURISDICCION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.JURISDICCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LIBREELECCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.LIBREELECCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LIBREELECCION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.LIBREELECCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SEGUNDAOPINION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.SEGUNDAOPINIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SEGUNDAOPINION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.SEGUNDAOPINIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NIEANTERIOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NIEANTERIORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NIEANTERIOR' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NIEANTERIORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RENUNCIAHONORARIOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.RENUNCIAHONORARIOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RENUNCIAHONORARIOS' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.RENUNCIAHONORARIOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPOPROCEDIMIENTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.TIPOPROCEDIMIENTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TIPOPROCEDIMIENTO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.TIPOPROCEDIMIENTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NUMEROAUTOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NUMEROAUTOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NUMEROAUTOS' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NUMEROAUTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SITUACIONESPECIAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.SITUACIONESPECIALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SITUACIONESPECIAL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.SITUACIONESPECIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEMANDANTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEMANDANTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEMANDANTE' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEMANDANTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PRETENSION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.PRETENSIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRETENSION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.PRETENSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SOCIEDADMERCANTIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.SOCIEDADMERCANTILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SOCIEDADMERCANTIL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.SOCIEDADMERCANTILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MENOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.MENORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MENOR' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.MENORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SEXO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.SEXOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SEXO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.SEXOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHANACIMIENTO() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHANACIMIENTOColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHANACIMIENTO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHANACIMIENTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NACIONALIDAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NACIONALIDADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NACIONALIDAD' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NACIONALIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ESTADOCIVIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.ESTADOCIVILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ESTADOCIVIL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.ESTADOCIVILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property REGIMENECONOMICO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.REGIMENECONOMICOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'REGIMENECONOMICO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.REGIMENECONOMICOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property AUTORIZACION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.AUTORIZACIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AUTORIZACION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.AUTORIZACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ARTICULO5() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.ARTICULO5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ARTICULO5' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.ARTICULO5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOTIPODOC() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOTIPODOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOTIPODOC' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOTIPODOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOAUTORIZACION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOAUTORIZACIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOAUTORIZACION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOAUTORIZACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOPROVI() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOPROVIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOPROVI' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOPROVIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NIG() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NIGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NIG' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NIGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OBSERVAINT() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.OBSERVAINTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'OBSERVAINT' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.OBSERVAINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENEMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENEMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENEMAIL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENEMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPOENVIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.TIPOENVIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TIPOENVIO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.TIPOENVIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FASINTENDEFCLAVEUNICA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FASINTENDEFCLAVEUNICAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FASINTENDEFCLAVEUNICA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FASINTENDEFCLAVEUNICAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
