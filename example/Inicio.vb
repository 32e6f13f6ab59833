''' <summary>
''' The start: does the host program's part and no more. It signs in the user whose id it is given (no
''' password: sign-in is not rebuilt), opens the departure permit form as an MDI child of a main window
''' and, whenever the form closes, lists the stored permits on standard output.
''' Arguments: user id, then optionally a permit's nid and an action (Ver when omitted).
''' </summary>
Module Inicio

    <STAThread()>
    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.Error.WriteLine("Uso: PermisoSalida.exe <usuario> [nid del permiso [accion]]")
            Environment.Exit(2)
        End If
        PAR_ValidaUsuario = WS_WSEDIV2ControlEJB.ConsultaUsuario(args(0))
        If PAR_ValidaUsuario Is Nothing Then
            Console.Error.WriteLine("No existe el usuario " & args(0))
            Environment.Exit(1)
        End If
        Application.EnableVisualStyles()
        Dim wPrincipal As New Principal
        FPrincipal = wPrincipal
        Dim wForma As New CapitaniaPermisoSalida.capitaniaPermisoSalida With {.MdiParent = wPrincipal}
        ' Shown first, so that the form binds its catalogues before Init loads a permit into them.
        wPrincipal.Show()
        wForma.Show()
        If args.Length = 1 Then
            wForma.Init(enumEstadoDeDocumento.estadoNuevo, enumTipoDocumento.permisoSalida, enumRolesUsuario.Capturista, 0, wPrincipal, enumAccionesDeDocumento.Nuevo)
        Else
            Dim wPermiso As ClsDocumento = Array.Find(wPrincipal.permisos(), Function(d) d.nid = args(1))
            If wPermiso Is Nothing Then
                Console.Error.WriteLine("No existe el permiso " & args(1))
                Environment.Exit(1)
            End If
            Dim wAccion As enumAccionesDeDocumento = If(args.Length > 2, [Enum].Parse(GetType(enumAccionesDeDocumento), args(2), True), enumAccionesDeDocumento.Ver)
            wForma.Init(wPermiso.estado_documento, enumTipoDocumento.permisoSalida, enumRolesUsuario.Capturista, CInt(wPermiso.nid), wPrincipal, wAccion)
        End If
        Application.Run(wPrincipal)
    End Sub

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
