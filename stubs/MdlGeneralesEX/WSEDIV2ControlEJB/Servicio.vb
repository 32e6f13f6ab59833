' Stand-in for the port's document server (WSEDIV2ControlEJB): an in-process service in place of the
' web-service client. It keeps everything in one XML file, edicontrol.xml, in a data folder named by
' the appSettings key "carpetaDatos" (default: a "datos" folder beside the program); the shipped data
' is copied there on first use. It stores what it is given and answers from what it stores.

Namespace MdlGeneralesEX.WSEDIV2ControlEJB

    Public Class WSEDIV2ControlEJBService

        Private Const ARCHIVO As String = "edicontrol.xml"
        Private ReadOnly carpeta As String
        Private base As BaseDeDatos
        ''' <summary>The last document object handed out for each nid; the billing block is read from it.</summary>
        Private ReadOnly entregados As New Dictionary(Of String, ClsDocumento)

        Public Sub New()
            Me.New(If(System.Configuration.ConfigurationManager.AppSettings("carpetaDatos"),
                      Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "datos")))
        End Sub

        Public Sub New(ByVal carpetaDatos As String)
            carpeta = carpetaDatos
        End Sub

#Region " Operaciones del cliente "

        ''' <summary>The stored document, remembered as handed out for editing; refuses a cipher that is not the nid's, or an unknown nid.</summary>
        Public Function DocumentoConsulta(ByVal nid As Integer, ByVal usuario As ClsValidaUsuario, ByVal cifrado As ClsCifrado) As ClsDocumento
            validaCifrado(Datos.ControlMensajes.CifradoDocumentoPlaneacion, nid, cifrado)
            Dim wDocumento As ClsDocumento = entrega(buscaRegistro(CStr(nid)), usuario.nidempresa)
            entregados(wDocumento.nid) = wDocumento
            Return wDocumento
        End Function

        ''' <summary>"I" stores and "U" replaces the departure detail of the document it names.</summary>
        Public Function captPermisoSalidaDocumento(ByVal detalle As ClsCaptPermisoSalida, ByVal operacion As String,
                                                   ByVal usuario As ClsValidaUsuario, ByVal cifrado As ClsCifrado) As String
            Try
                validaCifrado(Datos.ControlMensajes.CifradoDocumento, detalle.niddocumento, cifrado)
                Dim wRegistro As RegistroDocumento = buscaRegistro(detalle.niddocumento)
                wRegistro.Documento.cappermisosalida = {Copia(detalle)}
                Dim wEntregado As ClsDocumento = Nothing
                If entregados.TryGetValue(detalle.niddocumento, wEntregado) AndAlso wEntregado.captpermisoentrada IsNot Nothing Then
                    wRegistro.Documento.captpermisoentrada = Copia(wEntregado.captpermisoentrada)
                End If
                incidencia(wRegistro, usuario.nidusuario, If(operacion = "I", "Detalle del permiso registrado", "Documento actualizado"))
                Return "True"
            Catch ex As Exception
                Return "False"
            End Try
        End Function

        Public Function OperacionObtieneViaje(ByVal nidViaje As Integer) As Viajes()
            Dim wViaje As Viajes = Datos.Viajes.Find(Function(v) v.nid = nidViaje)
            Return If(wViaje Is Nothing, Nothing, {Copia(wViaje)})
        End Function

        Public Function consultaDocumentoCartaNoAdeudo(ByVal documento As Documento) As ClsCaptCartanoAdeudo
            Return Copia(buscaRegistro(CStr(documento.nid)).Carta)
        End Function

#End Region

#Region " Operaciones del modulo general "

        Public Function ControlMensajes() As clControlMensajes
            Return Copia(Datos.ControlMensajes)
        End Function

        ''' <summary>The user with that id, Nothing when there is none.</summary>
        Public Function ConsultaUsuario(ByVal nidusuario As String) As ClsUsuario
            Dim wUsuario As ClsUsuario = Datos.Usuarios.Find(Function(u) u.nidusuario = nidusuario)
            Return If(wUsuario Is Nothing, Nothing, Copia(wUsuario))
        End Function

        Public Function AvisosDeArribo() As ClsAvisoArribo()
            Return Copia(Datos.AvisosArribo.ToArray())
        End Function

        ''' <summary>Every document of a type, as handed out to a user of the company given.</summary>
        Public Function ConsultaDocumentos(ByVal tipo As String, ByVal nidempresa As String) As ClsDocumento()
            Return Datos.Documentos.FindAll(Function(r) r.Documento.tipodocumento = tipo).ConvertAll(Function(r) entrega(r, nidempresa)).ToArray()
        End Function

        ''' <summary>
        ''' Registers the document as new, of its type and company: gives it its nid, its code from the
        ''' series of the company named (prefix-yyMMdd-nnnn), the state En Elaboración and its requester.
        ''' </summary>
        Public Sub RegistraDocumento(ByVal documento As ClsDocumento, ByVal empresaSerie As String, ByVal usuario As ClsValidaUsuario)
            Dim wSerie As String = Datos.Empresas.Find(Function(e) e.nidempresa = empresaSerie).prefijo & "-" & Now.ToString("yyMMdd") & "-"
            documento.nid = CStr(Datos.Documentos.Max(Function(r) CInt(r.Documento.nid)) + 1)
            documento.codigo_de_documento = wSerie & (Datos.Documentos.FindAll(Function(r) r.Documento.codigo_de_documento.StartsWith(wSerie)).Count + 1).ToString("0000")
            If documento.fechacreacion = "" Then documento.fechacreacion = Now.ToString("yyyy-MM-dd HH:mm:ss")
            documento.usuario_Solicitante = ConsultaUsuario(usuario.nidusuario)
            documento.empresa_Solicitante = Copia(Datos.Empresas.Find(Function(e) e.nidempresa = usuario.nidempresa))
            documento.nidusuario = usuario.nidusuario
            documento.nidempresa = usuario.nidempresa
            cambiaEstado(documento, mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion)
            Dim wRegistro As New RegistroDocumento With {.Documento = Copia(documento)}
            Datos.Documentos.Add(wRegistro)
            entregados(documento.nid) = documento
            incidencia(wRegistro, usuario.nidusuario, "Documento creado")
        End Sub

        ''' <summary>Assigns the document to the user where no other user of the company holds it; answers who holds it.</summary>
        Public Function Autoasigna(ByVal nid As String, ByVal usuario As ClsValidaUsuario) As String
            If Not existe(nid) Then Return Nothing
            Dim wRegistro As RegistroDocumento = buscaRegistro(nid)
            If asignado(wRegistro, usuario.nidempresa) Is Nothing Then
                wRegistro.Asignaciones.Add(Copia(usuario))
                incidencia(wRegistro, usuario.nidusuario, "Documento autoasignado")
            End If
            Return asignado(wRegistro, usuario.nidempresa)
        End Function

        ''' <summary>The user of the company who holds the document, Nothing when it is free.</summary>
        Public Function AsignadoA(ByVal nid As String, ByVal nidempresa As String) As String
            Return If(existe(nid), asignado(buscaRegistro(nid), nidempresa), Nothing)
        End Function

        ''' <summary>Seals the stored document for the user (SHA-256 of its data and the user, in Base64).</summary>
        Public Function FirmaDocumento(ByVal nid As String, ByVal usuario As ClsValidaUsuario) As ClsRelacionFirmaExpediente
            Dim wRegistro As RegistroDocumento = buscaRegistro(nid)
            Dim wFirma As New ClsRelacionFirmaExpediente With {.nidusuario = usuario.nidusuario, .fcreacion = Now.ToString("yyyy-MM-dd HH:mm:ss")}
            Using wSha As SHA256 = SHA256.Create()
                wFirma.sello = Convert.ToBase64String(wSha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Serializa(wRegistro.Documento) & usuario.nidusuario)))
            End Using
            wRegistro.Documento.relacionFirmaExpediente = agrega(wRegistro.Documento.relacionFirmaExpediente, wFirma)
            incidencia(wRegistro, usuario.nidusuario, "Documento firmado digitalmente")
            Return Copia(wFirma)
        End Function

        ''' <summary>Moves the document from elaboration or correction to approved, for a user who holds the role.</summary>
        Public Function CambiaFlujo(ByVal nid As String, ByVal usuario As ClsValidaUsuario, ByVal rol As String) As Boolean
            Dim wRegistro As RegistroDocumento = buscaRegistro(nid)
            If Not editable(wRegistro) OrElse Not ConsultaUsuario(usuario.nidusuario).roles.Contains(rol) Then Return False
            cambiaEstado(wRegistro.Documento, mdlGenerales.enumEstadoDeDocumento.estadoAprobado)
            incidencia(wRegistro, usuario.nidusuario, "Cambio de flujo: Aprobado")
            Return True
        End Function

        ''' <summary>Rejects a document in elaboration or correction.</summary>
        Public Function RechazaDocumento(ByVal nid As String, ByVal usuario As ClsValidaUsuario) As Boolean
            Dim wRegistro As RegistroDocumento = buscaRegistro(nid)
            If Not editable(wRegistro) Then Return False
            cambiaEstado(wRegistro.Documento, mdlGenerales.enumEstadoDeDocumento.AprobadoPorAuxiliar)
            incidencia(wRegistro, usuario.nidusuario, "Documento rechazado")
            Return True
        End Function

        ''' <summary>Stores a file of the document; a name already stored for it is not stored twice.</summary>
        Public Function AlmacenaArchivo(ByVal nid As String, ByVal nombre As String, ByVal contenido As Byte(), ByVal usuario As ClsValidaUsuario) As Boolean
            Dim wRegistro As RegistroDocumento = buscaRegistro(nid)
            If wRegistro.Archivos.Exists(Function(a) a.nombre = nombre) Then Return False
            wRegistro.Archivos.Add(New ArchivoGuardado With {.nombre = nombre, .fcreacion = Now.ToString("yyyy-MM-dd HH:mm:ss"), .contenido = contenido})
            incidencia(wRegistro, usuario.nidusuario, "Archivo almacenado: " & nombre)
            Return True
        End Function

        Public Function Incidencias(ByVal nid As String) As ClsIncidencia()
            Return Copia(buscaRegistro(nid).Incidencias.ToArray())
        End Function

        ''' <summary>
        ''' Runs a catalogue query: "mostrarCartaNoAdeudo" gives the approved documents of the type
        ''' (the no-debt letters), their nid and code first.
        ''' </summary>
        Public Function ConsultaCatalogo(ByVal consulta As String, ByVal tipo As String, ByVal filtro As String) As DataTable
            If consulta <> "mostrarCartaNoAdeudo" Then Throw New ArgumentException("Consulta desconocida: " & consulta)
            Dim wTabla As New DataTable(consulta)
            For Each wColumna As String In {"nid", "codigo", "viaje", "buque"}
                wTabla.Columns.Add(wColumna)
            Next
            For Each wRegistro As RegistroDocumento In Datos.Documentos
                If wRegistro.Documento.tipodocumento = tipo AndAlso wRegistro.Documento.estado_documento = mdlGenerales.enumEstadoDeDocumento.estadoAprobado Then
                    Dim wNidViaje As Integer = wRegistro.Carta.nidviaje
                    Dim wAviso As ClsAvisoArribo = Datos.AvisosArribo.Find(Function(a) a.nidviaje = wNidViaje)
                    wTabla.Rows.Add(wRegistro.Documento.nid, wRegistro.Documento.codigo_de_documento, wNidViaje, If(wAviso Is Nothing, "", wAviso.nombreBuque))
                End If
            Next
            Return wTabla
        End Function

#End Region

#Region " Almacen "

        ''' <summary>The data, read from the data file on first use; the shipped data goes there first.</summary>
        Private ReadOnly Property Datos() As BaseDeDatos
            Get
                If base Is Nothing Then
                    Dim wRuta As String = Path.Combine(carpeta, ARCHIVO)
                    If Not File.Exists(wRuta) Then
                        Directory.CreateDirectory(carpeta)
                        Using wSemilla As Stream = GetType(WSEDIV2ControlEJBService).Assembly.GetManifestResourceStream(ARCHIVO),
                              wDestino As Stream = File.Create(wRuta)
                            wSemilla.CopyTo(wDestino)
                        End Using
                    End If
                    Using wLector As New StreamReader(wRuta)
                        base = CType(New XmlSerializer(GetType(BaseDeDatos)).Deserialize(wLector), BaseDeDatos)
                    End Using
                End If
                Return base
            End Get
        End Property

        Private Sub guarda()
            Using wEscritor As New StreamWriter(Path.Combine(carpeta, ARCHIVO))
                Call New XmlSerializer(GetType(BaseDeDatos)).Serialize(wEscritor, base)
            End Using
        End Sub

        Private Function existe(ByVal nid As String) As Boolean
            Return Datos.Documentos.Exists(Function(r) r.Documento.nid = nid)
        End Function

        Private Function buscaRegistro(ByVal nid As String) As RegistroDocumento
            Dim wRegistro As RegistroDocumento = Datos.Documentos.Find(Function(r) r.Documento.nid = nid)
            If wRegistro Is Nothing Then Throw New ArgumentException("No existe el documento " & nid)
            Return wRegistro
        End Function

        ''' <summary>A copy of the stored document for a user of the company.</summary>
        Private Function entrega(ByVal registro As RegistroDocumento, ByVal nidempresa As String) As ClsDocumento
            Dim wDocumento As ClsDocumento = Copia(registro.Documento)
            wDocumento.nidAutoasignadoActual = asignado(registro, nidempresa)
            wDocumento.relacion_Archivos = registro.Archivos.ConvertAll(Function(a) New ClsRelacionArchivo With {.nombre = a.nombre, .fcreacion = a.fcreacion}).ToArray()
            If wDocumento.cappermisosalida IsNot Nothing AndAlso existe(wDocumento.cappermisosalida(0).cartanoadeudo) Then
                wDocumento.cappermisosalida(0).codigoCarta = buscaRegistro(wDocumento.cappermisosalida(0).cartanoadeudo).Documento.codigo_de_documento
            End If
            Return wDocumento
        End Function

        Private Function asignado(ByVal registro As RegistroDocumento, ByVal nidempresa As String) As String
            Dim wAsignacion As ClsValidaUsuario = registro.Asignaciones.Find(Function(a) a.nidempresa = nidempresa)
            Return If(wAsignacion Is Nothing, Nothing, wAsignacion.nidusuario)
        End Function

        Private Shared Function editable(ByVal registro As RegistroDocumento) As Boolean
            Return registro.Documento.estado_documento = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion OrElse
                   registro.Documento.estado_documento = mdlGenerales.enumEstadoDeDocumento.estadoEnviadoPorCorreccion
        End Function

        Private Shared Sub cambiaEstado(ByVal documento As ClsDocumento, ByVal estado As mdlGenerales.enumEstadoDeDocumento)
            documento.estado_documento = estado
            documento.nidestado_documento = estado
            documento.descripcion_estado_documento = mdlGenerales.descripcionEstado(estado)
        End Sub

        ''' <summary>Records a step of the document, then writes the data file.</summary>
        Private Sub incidencia(ByVal registro As RegistroDocumento, ByVal nidusuario As String, ByVal texto As String)
            Dim wUsuario As ClsUsuario = Datos.Usuarios.Find(Function(u) u.nidusuario = nidusuario)
            registro.Incidencias.Add(New ClsIncidencia With {.fecha = Now.ToString("yyyy-MM-dd HH:mm:ss"), .usuario = If(wUsuario Is Nothing, nidusuario, wUsuario.NUsuario), .texto = texto})
            guarda()
        End Sub

        Private Sub validaCifrado(ByVal llave As String, ByVal nid As String, ByVal cifrado As ClsCifrado)
            Dim wTexto As String = Nothing
            Try
                wTexto = Mod_Valmelix.Desencriptado(llave, cifrado.PCifrado)
            Catch ex As Exception
            End Try
            If wTexto <> nid Then Throw New System.Security.SecurityException("Cifrado no valido para el documento " & nid)
        End Sub

        Private Shared Function agrega(Of T)(ByVal lista As T(), ByVal elemento As T) As T()
            Return If(lista, New T() {}).Concat({elemento}).ToArray()
        End Function

        Private Shared Function Serializa(ByVal objeto As Object) As String
            Using wEscritor As New StringWriter
                Call New XmlSerializer(objeto.GetType()).Serialize(wEscritor, objeto)
                Return wEscritor.ToString()
            End Using
        End Function

        ''' <summary>A deep copy, so that what a client holds and what the server keeps stay apart.</summary>
        Private Shared Function Copia(Of T)(ByVal objeto As T) As T
            If objeto Is Nothing Then Return Nothing
            Using wLector As New StringReader(Serializa(objeto))
                Return CType(New XmlSerializer(objeto.GetType()).Deserialize(wLector), T)
            End Using
        End Function

#End Region

    End Class

End Namespace
