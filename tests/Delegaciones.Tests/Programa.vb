Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports Delegacionesv2

''' <summary>
''' Drives the program as its user does: a certificate at the start form (its default instance, as
''' My.Application opens it), then the screens from there. Needs ColegioServer and a display.
''' </summary>
Friend Module Programa
    ''' <summary>
    ''' Throwaway self-signed certificates: CN "USUARIO DE PRUEBA - 12345678Z", CN "PRUEBA
    ''' USUARIO" with SERIALNUMBER "IDCES-12345678Z", and CN "USUARIO SIN ALTA - 99999999R" (a DNI
    ''' that no delegation has).
    ''' </summary>
    Public ReadOnly Certificados As String() = {"prueba.cer", "prueba-serialnumber.cer", "prueba-sin-alta.cer"}

    Public Function Certificado(ByVal fichero As String) As X509Certificate2
        Return New X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichero))
    End Function

    ''' <summary>
    ''' Puts the test certificates into CurrentUser/My, opens the start form and accepts the one of
    ''' the file; a message it shows is dismissed.
    ''' </summary>
    Public Function Entrar(Optional ByVal fichero As String = "prueba.cer") As FormInicio
        LeerAjustes()
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        For Each cer As String In Certificados
            store.Add(Certificado(cer))
        Next
        store.Close()
        Dim inicio As FormInicio = My.Forms.FormInicio
        inicio.Show()
        inicio.comboBoxEditCert.SelectedItem = Certificado(fichero).GetNameInfo(X509NameType.SimpleName, False)
        ConDialogos(Sub() inicio.BtnAceptar.PerformClick())
        Return inicio
    End Function

    ''' <summary>
    ''' Mono's settings provider finds the configuration through the entry assembly, which the
    ''' test runner's domain lacks; the program's settings are copied in from this domain's file.
    ''' In this domain the first SOAP call swaps the configuration for System.Web's, so the
    ''' peticiones class reads its connection string now. The program runs from the working folder
    ''' (WORKDIR of test.sh), which holds its Windows paths; the runner starts in the test assembly's.
    ''' </summary>
    Private Sub LeerAjustes()
        Static leidos As Boolean
        If leidos Then Return
        leidos = True
        Environment.CurrentDirectory = If(Environment.GetEnvironmentVariable("WORKDIR"), Environment.CurrentDirectory)
        Dim seccion = CType(ConfigurationManager.GetSection("applicationSettings/My.MySettings"), ClientSettingsSection)
        For Each ajuste As SettingElement In seccion.Settings
            My.MySettings.Default(ajuste.Name) = ajuste.Value.ValueXml.InnerText
        Next
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(FPETICIONNIESINTERNET).TypeHandle)
    End Sub

    ''' <summary>
    ''' Fills the local lookup tables from the association's, as the user does first with
    ''' "Actualizar Tablas" (its closing message is dismissed).
    ''' </summary>
    Public Sub ActualizarTablas(ByVal inicio As FormInicio)
        inicio.BtnActualizaTablas.PerformClick()
        ConDialogos(Sub() My.Forms.FormActualizaTablas.CtSkinetButton1.PerformClick())
        My.Forms.FormActualizaTablas.Close()
    End Sub

    ''' <summary>
    ''' The text of a message box (Mono keeps it in the form's msgbox_text); another window's title.
    ''' </summary>
    Public Function Mensaje(ByVal f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, f.Text, CStr(campo.GetValue(f)))
    End Function

    ''' <summary>
    ''' Runs accion; each modal window it opens (dialog or message box) is handed to alAbrir, then
    ''' closed, and disposed at the end (a dialog left to the finalizer fails there under Mono).
    ''' Returns the windows in the order they opened.
    ''' </summary>
    Public Function ConDialogos(ByVal accion As Action, Optional ByVal alAbrir As Action(Of Form) = Nothing) As List(Of Form)
        Dim antes As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim abiertos As New List(Of Form)
        Dim fallo As Exception = Nothing
        Dim reloj As New Timer With {.Interval = 300}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Modal AndAlso Not antes.Contains(f) AndAlso Not abiertos.Contains(f) Then
                        abiertos.Add(f)
                        Try
                            If alAbrir IsNot Nothing Then alAbrir(f)
                        Catch ex As Exception
                            fallo = If(fallo, ex)
                        End Try
                        f.Close()
                    End If
                Next
            End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
        End Try
        For Each f As Form In abiertos
            If Not f.IsDisposed Then f.Dispose()
        Next
        If fallo IsNot Nothing Then Throw fallo
        Return abiertos
    End Function

    ''' <summary>The first value a query gives on the association's server, with @v bound to valor.</summary>
    Public Function Servidor(ByVal sql As String, ByVal valor As Object) As Object
        Using cn As New SqlConnection(My.MySettings.Default.CABOGADOS3ConnectionString),
              cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@v", valor)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
