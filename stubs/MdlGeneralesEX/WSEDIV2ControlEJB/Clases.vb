' Stand-in for the port's document server (WSEDIV2ControlEJB): the classes it exchanges with its
' clients, and the records it keeps in its data file. Text as String, measures as Double, counts as
' Integer, so that the form's values go in and come back unchanged.
Namespace MdlGeneralesEX.WSEDIV2ControlEJB

    ''' <summary>A document of the system: its header and the detail of its type.</summary>
    Public Class ClsDocumento
        Public nid As String = ""
        Public codigo_de_documento As String = ""
        Public fechacreacion As String = ""
        Public estado_documento As Integer
        Public descripcion_estado_documento As String = ""
        Public nidestado_documento As Integer
        Public descripcion As String = ""
        Public asunto As String = ""
        Public tipodocumento As String = ""
        Public nidempresa As String = ""
        Public nidusuario As String = ""
        ''' <summary>The user of the caller's company who operates the document; Nothing when free.</summary>
        Public nidAutoasignadoActual As String
        Public usuario_Solicitante As New ClsUsuario
        Public empresa_Solicitante As New ClsEmpresa
        Public cappermisosalida() As ClsCaptPermisoSalida
        ''' <summary>The billing block; a new document already holds its element 0.</summary>
        Public captpermisoentrada() As ClsCaptPermisoEntrada = {New ClsCaptPermisoEntrada}
        Public documentoAduanaMultiple() As AduanaMultipleDocumento
        Public relacion_Archivos() As ClsRelacionArchivo
        Public relacionFirmaExpediente() As ClsRelacionFirmaExpediente
    End Class

    ''' <summary>The departure permit's detail.</summary>
    Public Class ClsCaptPermisoSalida
        Public viajes As New ClsViajes
        Public niddocumento As String = ""
        Public eslora, caladoproa, caladopopa, combustible, disel, freshwater As Double
        Public nombrebuque, bandera, matricula, puertodestino, capitan As String
        Public toneladasbrutas, toneladasnetas, tontomadasenpuerto, totaltoneladascarga As Double
        Public numtripulantes, pasajerostomadosenpuerto, totalpasajeros As Integer
        Public notadocumento, fechazarpe, muelle, nidremolcador As String
        ''' <summary>The no-debt letter's nid; the server answers its code in codigoCarta.</summary>
        Public cartanoadeudo, codigoCarta As String
        Public nombrefacturar, direccionfacturar, rfc, codigoPermisoSalida As String
    End Class

    ''' <summary>The billing and payment block of a document.</summary>
    Public Class ClsCaptPermisoEntrada
        Public facturarNombre, rfc, domicilio, colonia, cp, telefono, ciudad, nombre, estado As String
        Public refNumerica, refAlfanumerica, importe As String
    End Class

    Public Class ClsViajes
        Public vid As String = ""
    End Class

    Public Class ClsUsuario
        Public nidusuario As String = ""
        Public nidempresa As String = ""
        Public nombre As String = ""
        Public apellido_Paterno As String = ""
        Public apellido_Materno As String = ""
        Public roles() As String = {}

        ''' <summary>The user's full name.</summary>
        Public ReadOnly Property NUsuario() As String
            Get
                Return nombre & " " & apellido_Paterno & " " & apellido_Materno
            End Get
        End Property
    End Class

    Public Class ClsEmpresa
        Public nidempresa As String = ""
        Public razon_Social As String = ""
        ''' <summary>The prefix of the document codes this company issues.</summary>
        Public prefijo As String = ""
    End Class

    Public Class AduanaMultipleDocumento
        Public finicioOperacion As String
        Public aduanaMultipleEmpresas() As ClsEmpresa
    End Class

    Public Class ClsRelacionArchivo
        Public nombre As String
        Public fcreacion As String
    End Class

    Public Class ClsRelacionFirmaExpediente
        Public nidusuario As String
        Public fcreacion As String
        Public sello As String
    End Class

    Public Class ClsValidaUsuario
        Public nidempresa As String = ""
        Public nidusuario As String = ""
    End Class

    Public Class ClsCifrado
        Public PCifrado As String = ""
    End Class

    Public Class Documento
        Public nid As Integer
    End Class

    ''' <summary>The no-debt letter's detail.</summary>
    Public Class ClsCaptCartanoAdeudo
        Public nidviaje As Integer
    End Class

    Public Class Viajes
        Public nid As Integer
        Public muelle As String
        Public imo As String
    End Class

    Public Class ClsAvisoArribo
        Public nidviaje As Integer
        Public nombreBuque, bandera As String
        Public calado, trb, trn, eslora As Double
        Public fechaEtf As String
        Public facturar, nidpuertoDestino As String
    End Class

    Public Class ClsIncidencia
        Public fecha As String
        Public usuario As String
        Public texto As String
    End Class

    ''' <summary>What the server keeps of one document besides what it hands out.</summary>
    Public Class RegistroDocumento
        Public Documento As ClsDocumento
        Public Carta As ClsCaptCartanoAdeudo
        Public Asignaciones As New List(Of ClsValidaUsuario)
        Public Archivos As New List(Of ArchivoGuardado)
        Public Incidencias As New List(Of ClsIncidencia)
    End Class

    Public Class ArchivoGuardado
        Public nombre As String
        Public fcreacion As String
        Public contenido As Byte()
    End Class

    ''' <summary>The whole data file.</summary>
    Public Class BaseDeDatos
        Public ControlMensajes As clControlMensajes
        Public Empresas As New List(Of ClsEmpresa)
        Public Usuarios As New List(Of ClsUsuario)
        Public Viajes As New List(Of Viajes)
        Public AvisosArribo As New List(Of ClsAvisoArribo)
        Public Documentos As New List(Of RegistroDocumento)
    End Class

End Namespace
