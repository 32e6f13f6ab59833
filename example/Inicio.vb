''' <summary>
''' The start: does the host program's part and no more. It signs in the user whose id it is given (no
''' password: sign-in is not rebuilt), opens the departure permit form as an MDI child of a main window
''' and, whenever the form closes, lists the stored permits on standard output.
''' Arguments: user id, then optionally a permit's nid and an action (Ver when omitted).
''' </summary>
Public Module Inicio

    <STAThread()>
    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.Error.WriteLine("Uso: PermisoSalida.exe <usuario> [nid del permiso [accion]]")
            Environment.Exit(2)
        End If
        Try
            Application.EnableVisualStyles()
            Application.Run(Abre(args(0), If(args.Length > 1, args(1), Nothing), If(args.Length > 2, args(2), "Ver")).MdiParent)
        Catch ex As ArgumentException
            Console.Error.WriteLine(ex.Message)
            Environment.Exit(1)
        End Try
    End Sub

    ''' <summary>
    ''' Signs in the user and opens the main window with the permit form in it: a new permit without a
    ''' nid, else the stored permit in its stored state, with the action named.
    ''' </summary>
    Public Function Abre(ByVal usuario As String, Optional ByVal nid As String = Nothing, Optional ByVal accion As String = "Ver") As CapitaniaPermisoSalida.capitaniaPermisoSalida
        PAR_ValidaUsuario = WS_WSEDIV2ControlEJB.ConsultaUsuario(usuario)
        If PAR_ValidaUsuario Is Nothing Then Throw New ArgumentException("No existe el usuario " & usuario)
        Dim wPrincipal As New Principal
        FPrincipal = wPrincipal
        Dim wForma As New CapitaniaPermisoSalida.capitaniaPermisoSalida With {.MdiParent = wPrincipal}
        ' Shown first, so that the form binds its catalogues before Init loads a permit into them.
        wPrincipal.Show()
        wForma.Show()
        If nid Is Nothing Then
            wForma.Init(enumEstadoDeDocumento.estadoNuevo, enumTipoDocumento.permisoSalida, enumRolesUsuario.Capturista, 0, wPrincipal, enumAccionesDeDocumento.Nuevo)
        Else
            Dim wPermiso As ClsDocumento = Array.Find(wPrincipal.permisos(), Function(d) d.nid = nid)
            If wPermiso Is Nothing Then Throw New ArgumentException("No existe el permiso " & nid)
            wForma.Init(wPermiso.estado_documento, enumTipoDocumento.permisoSalida, enumRolesUsuario.Capturista, CInt(nid), wPrincipal,
                        [Enum].Parse(GetType(enumAccionesDeDocumento), accion, True))
        End If
        Return wForma
    End Function

End Module

''' <summary>The host's main window.</summary>
Public Class Principal
    Inherits Form

    Public Sub New()
        Text = "Documentos Portuarios - " & PAR_ValidaUsuario.NUsuario
        IsMdiContainer = True
        Size = New Size(800, 680)
    End Sub

    Public Function permisos() As ClsDocumento()
        Return WS_WSEDIV2ControlEJB.ConsultaDocumentos(CStr(CInt(enumTipoDocumento.permisoSalida)), PAR_ValidaUsuario.nidempresa)
    End Function

    ''' <summary>The host's document query: one line a stored permit (nid, code, state) on standard output.</summary>
    Public Sub ejecutarConsulta()
        For Each wPermiso As ClsDocumento In permisos()
            Console.WriteLine(wPermiso.nid & vbTab & wPermiso.codigo_de_documento & vbTab & wPermiso.descripcion_estado_documento)
        Next
    End Sub

End Class
