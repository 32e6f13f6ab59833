' Stand-in for the maker's shared library (MdlGeneralesEX): the base of every document form, with its
' toolbar and the document operations it runs through the document service, and the print window.
Namespace MdlGeneralesEX

    Public Class DefaultForm
        Inherits Form

        Public WithEvents BarraSuperior1 As New BarraSuperior
        Public errorProviderForm As New ErrorProvider
        ''' <summary>The open document; a new, empty one until a document is loaded.</summary>
        Public gobjEJBDocumento As New ClsDocumento
        Public gEstadoDocumentoActual As mdlGenerales.enumEstadoDeDocumento
        Public gTipoDocumento As mdlGenerales.enumTipoDocumento
        Public pTipoRolDocumento As mdlGenerales.enumRolesUsuario
        Public gobjParent As Object
        Public gblnHuboCambios As Boolean

        Public Sub New()
            errorProviderForm.ContainerControl = Me
            Controls.Add(BarraSuperior1)
        End Sub

        ''' <summary>Enables the toolbar's buttons for the document's state and the user's role.</summary>
        Public Sub habilitaBotonesPorEstado(ByVal estado As mdlGenerales.enumEstadoDeDocumento, ByVal rol As mdlGenerales.enumRolesUsuario,
                                            ByVal tipo As mdlGenerales.enumTipoDocumento, ByVal documento As ClsDocumento)
            Dim wConRol As Boolean = mdlGenerales.tieneElRolUsuario(rol).Equals(PAR_ControlMensajes.RespuestaCorrecta)
            Dim wEditable As Boolean = estado = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion OrElse
                                       estado = mdlGenerales.enumEstadoDeDocumento.estadoEnviadoPorCorreccion
            Dim wGuardado As Boolean = documento IsNot Nothing AndAlso documento.nid <> ""
            With BarraSuperior1
                .tlbarBtnNuevo.Enabled = validaPermisoDeCreacion(tipo)
                .tlbarBtnGrabar.Enabled = wConRol AndAlso (wEditable OrElse estado = mdlGenerales.enumEstadoDeDocumento.estadoNuevo)
                .tlbarBtnAprobar.Enabled = wConRol AndAlso wEditable
                .tlbarBtnRechazar.Enabled = wConRol AndAlso wEditable
                .tlbarBtnImpresion.Enabled = estado = mdlGenerales.enumEstadoDeDocumento.estadoAutorizadoPorCapitania OrElse
                                             estado = mdlGenerales.enumEstadoDeDocumento.estadoAutorizadoPorAduana
                .tlbarBtnCopiar.Enabled = wGuardado
                .tlbarBtnAutoasignar.Enabled = wGuardado
                .tlbarBtnIncidencias.Enabled = wGuardado
                .tlbarBtnCerrar.Enabled = True
            End With
        End Sub

        ''' <summary>Members of the harbour authority, company "10", do not create documents.</summary>
        Public Function validaPermisoDeCreacion(ByVal tipo As mdlGenerales.enumTipoDocumento) As Boolean
            Return Not PAR_ValidaUsuario.nidempresa.Equals("10")
        End Function

        ''' <summary>Registers the open document as new, its code taken from the series of the company given.</summary>
        Public Sub obtenerCodigoDeDocumento(ByVal empresa As String)
            WS_WSEDIV2ControlEJB.RegistraDocumento(gobjEJBDocumento, empresa, usuarioActual())
        End Sub

        ''' <summary>Assigns the document to the user (empty: the signed-in one); True when it is theirs afterwards.</summary>
        Public Function Autoasignar(ByVal empresa As String, ByVal usuario As String) As Boolean
            Dim wUsuario As New ClsValidaUsuario With {.nidempresa = If(empresa = "", PAR_ValidaUsuario.nidempresa, empresa),
                                                       .nidusuario = If(usuario = "", PAR_ValidaUsuario.nidusuario, usuario)}
            gobjEJBDocumento.nidAutoasignadoActual = WS_WSEDIV2ControlEJB.Autoasigna(gobjEJBDocumento.nid, wUsuario)
            Return gobjEJBDocumento.nidAutoasignadoActual = wUsuario.nidusuario
        End Function

        ''' <summary>True unless another user of the company holds the document (the form reports it itself).</summary>
        Public Function validaAutoAsignacion(ByVal pblnMostrarMensaje As Boolean) As Boolean
            Dim wAsignado As String = WS_WSEDIV2ControlEJB.AsignadoA(gobjEJBDocumento.nid, PAR_ValidaUsuario.nidempresa)
            Return wAsignado Is Nothing OrElse wAsignado = PAR_ValidaUsuario.nidusuario
        End Function

        ''' <summary>Seals the stored document for the signed-in user and keeps the signature on the open one.</summary>
        Public Function firmarDocumentoDigitalmente() As Boolean
            Try
                Dim wFirma As ClsRelacionFirmaExpediente = WS_WSEDIV2ControlEJB.FirmaDocumento(gobjEJBDocumento.nid, usuarioActual())
                gobjEJBDocumento.relacionFirmaExpediente = If(gobjEJBDocumento.relacionFirmaExpediente, {}).Concat({wFirma}).ToArray()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The seal of the last signature, "" when unsigned.</summary>
        Public Function firmaReportes() As String
            If gobjEJBDocumento.relacionFirmaExpediente Is Nothing OrElse gobjEJBDocumento.relacionFirmaExpediente.Length = 0 Then Return ""
            Return gobjEJBDocumento.relacionFirmaExpediente.Last().sello
        End Function

        ''' <summary>Moves the document to the next state of its flow; False where there is none or the user lacks the role.</summary>
        Public Function ControlDeFlujos(ByVal empresa As String, ByVal usuario As String) As Boolean
            Try
                Return WS_WSEDIV2ControlEJB.CambiaFlujo(gobjEJBDocumento.nid, New ClsValidaUsuario With {.nidempresa = empresa, .nidusuario = usuario},
                                                        pTipoRolDocumento.ToString())
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub RechazarDocumento()
            If WS_WSEDIV2ControlEJB.RechazaDocumento(gobjEJBDocumento.nid, usuarioActual()) Then
                gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.AprobadoPorAuxiliar
            End If
        End Sub

        ''' <summary>Stores the file at ruta as an attachment of the open document, once.</summary>
        Public Sub almacenarArchivo(ByVal ruta As String, ByVal bandera As String, ByVal nombre As String)
            If File.Exists(ruta) Then
                WS_WSEDIV2ControlEJB.AlmacenaArchivo(gobjEJBDocumento.nid, Path.GetFileName(nombre), File.ReadAllBytes(ruta), usuarioActual())
            End If
        End Sub

        Public Sub Salir()
            Close()
        End Sub

        ''' <summary>Shows the steps the document went through.</summary>
        Public Sub mostrarIncidencias(ByVal documento As ClsDocumento)
            Dim wTabla As New DataTable
            wTabla.Columns.Add("Fecha")
            wTabla.Columns.Add("Usuario")
            wTabla.Columns.Add("Incidencia")
            For Each wIncidencia As ClsIncidencia In WS_WSEDIV2ControlEJB.Incidencias(documento.nid)
                wTabla.Rows.Add(wIncidencia.fecha, wIncidencia.usuario, wIncidencia.texto)
            Next
            mdlGenerales.ventanaDeLista("Incidencias del documento " & documento.codigo_de_documento, wTabla).Show()
        End Sub

    End Class

    ''' <summary>
    ''' The document forms' toolbar; each button raises its event. It docks at the bottom of the space
    ''' the tabs leave, between the form's header and its tabs, where the forms leave it room.
    ''' </summary>
    Public Class BarraSuperior
        Inherits ToolStrip

        Public Event ApiNuevo_Click()
        Public Event ApiGrabar_Click()
        Public Event ApiAprobar_Click()
        Public Event ApiRechazar_Click()
        Public Event ApiImpresion_Click()
        Public Event ApiCopiarDocumento_Click()
        Public Event ApiAutoasignar_Click()
        Public Event ApiIncidencias_Click()
        Public Event ApiDesHacer_Click()
        Public Event ApiIzq_Click()
        Public Event ApiDer_Click()
        Public Event ApiCerrar_Click()

        Public ReadOnly tlbarBtnNuevo As ToolStripButton = boton("Nuevo", Sub() RaiseEvent ApiNuevo_Click())
        Public ReadOnly tlbarBtnGrabar As ToolStripButton = boton("Grabar", Sub() RaiseEvent ApiGrabar_Click())
        Public ReadOnly tlbarBtnAprobar As ToolStripButton = boton("Aprobar", Sub() RaiseEvent ApiAprobar_Click())
        Public ReadOnly tlbarBtnRechazar As ToolStripButton = boton("Rechazar", Sub() RaiseEvent ApiRechazar_Click())
        Public ReadOnly tlbarBtnImpresion As ToolStripButton = boton("Impresión", Sub() RaiseEvent ApiImpresion_Click())
        Public ReadOnly tlbarBtnCopiar As ToolStripButton = boton("Copiar documento", Sub() RaiseEvent ApiCopiarDocumento_Click())
        Public ReadOnly tlbarBtnAutoasignar As ToolStripButton = boton("Autoasignar", Sub() RaiseEvent ApiAutoasignar_Click())
        Public ReadOnly tlbarBtnIncidencias As ToolStripButton = boton("Incidencias", Sub() RaiseEvent ApiIncidencias_Click())
        Public ReadOnly tlbarBtnDeshacer As ToolStripButton = boton("Deshacer", Sub() RaiseEvent ApiDesHacer_Click())
        Public ReadOnly tlbarBtnIzq As ToolStripButton = boton("<", Sub() RaiseEvent ApiIzq_Click())
        Public ReadOnly tlbarBtnDer As ToolStripButton = boton(">", Sub() RaiseEvent ApiDer_Click())
        Public ReadOnly tlbarBtnCerrar As ToolStripButton = boton("Cerrar", Sub() RaiseEvent ApiCerrar_Click())

        Public Sub New()
            MyBase.New()
            Dock = DockStyle.Bottom
            GripStyle = ToolStripGripStyle.Hidden
            Font = New Font("Microsoft Sans Serif", 7.5!)
            Padding = New Padding(0)
            CanOverflow = False
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            PerformLayout()
        End Sub

        Private Function boton(ByVal texto As String, ByVal accion As Action) As ToolStripButton
            Dim wBoton As New ToolStripButton(texto) With {.Margin = New Padding(0)}
            AddHandler wBoton.Click, Sub() accion()
            Items.Add(wBoton)
            Return wBoton
        End Function
    End Class

    ''' <summary>The window that shows a report.</summary>
    Public Class FormaDeImpresion
        Inherits Form

        Public CrystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}

        Public Sub New()
            Text = "Impresión"
            Size = New Size(900, 700)
            Controls.Add(CrystalReportViewer1)
        End Sub
    End Class

End Namespace
