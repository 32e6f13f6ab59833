' Runs the workflow of an exit-permit form. Init loads or prepares the document, sets controls by
' state and role, then runs an optional starting action. Nuevo, Guardar, Aprobar and Copiar move
' the shared document object gobjEJBDocumento and the current state gEstadoDocumentoActual between
' new, in elaboration and approved. After each change, habilitarDeshabilitarCaptura and the base
' habilitaBotonesPorEstado are called again, because what can be edited and which buttons show
' depend on the state, the user's role and the user's company.
Option Strict Off
Option Explicit On
Imports MdlGeneralesEX
Imports MdlGeneralesEX.mdlGenerales
Imports MdlGeneralesEX.WSEDIV2ControlEJB
Imports MdlGeneralesEX.Mod_mediport

Imports System.IO


Partial Public Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MdlGeneralesEX.MFB

    Private WithEvents UltraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge

    ''' <summary>
    ''' Prepares the form for one document, then runs the requested starting action. If
    ''' penumAccionInicialDeDocumento is Ninguna or Ver, the document is only shown. Any exception
    ''' in the setup or in the action ends in one error message that shows the document code.
    ''' </summary>
    Public Overloads Sub Init(ByVal penumEstadoDoc As MdlGeneralesEX.mdlGenerales.enumEstadoDeDocumento, _
                              ByVal pTipoDocumento As MdlGeneralesEX.mdlGenerales.enumTipoDocumento, _
                              ByVal pTipoRolDocumento As MdlGeneralesEX.mdlGenerales.enumRolesUsuario, _
                              Optional ByVal pObjDocumento As Integer = 0, _
                              Optional ByVal pParent As Object = Nothing, _
                              Optional ByVal penumAccionInicialDeDocumento As MdlGeneralesEX.mdlGenerales.enumAccionesDeDocumento = Nothing)

        ' The refreshed message control supplies RespuestaCorrecta, which the role checks in
        ' habilitarDeshabilitarCaptura compare against, so it must be set before those checks run.
        PAR_ControlMensajes = New clControlMensajes
        PAR_ControlMensajes = PAR_ControlMensajes.ActualizaControlMensajes()
        objParent = pParent
        PAR_DIRECTORIOROOT = System.IO.Directory.GetCurrentDirectory
        Try
            'LIMPIAMOS CONTROLES
            mdlGenerales.limpiarControles(Me)

            'ASIGNAMOS VALOR A VARIABLES GLOBALES
            gEstadoDocumentoActual = penumEstadoDoc
            ' The state, parent and document type are stored in shared variables that every later
            ' method reads. They must be set before the enabling calls below.
            gobjParent = pParent
            Me.pTipoRolDocumento = pTipoRolDocumento

            gTipoDocumento = pTipoDocumento

            'VALIDAMOS SI ES UN DOCUMENTO NUEVO
            If penumEstadoDoc = enumEstadoDeDocumento.estadoNuevo Then
                ' A new document only locks the controls here; gobjEJBDocumento is not reloaded.
                ' Only the branch taken when pObjDocumento is zero calls mostrarDatos.
                mdlGenerales.habilitaDeshabilitaControles(Me, False)
            ElseIf pObjDocumento = 0 Then
                obtenerDocumento(pObjDocumento)

                mostrarDatos()
            Else
                obtenerDocumento(pObjDocumento)

            End If

            ' Every branch ends with the controls locked. habilitarDeshabilitarCaptura then
            ' unlocks only what the state, role and company allow.
            mdlGenerales.habilitaDeshabilitaControles(Me, False)

            MyBase.habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)

            habilitarDeshabilitarCaptura()

            ' The action runs last, so it works on the document and control states already set
            ' above.
            Select Case penumAccionInicialDeDocumento
                Case enumAccionesDeDocumento.Aprobar
                    Aprobar()
                Case enumAccionesDeDocumento.Autoasignar
                    Autoasignar("", "")
                Case enumAccionesDeDocumento.Copiar
                    Copiar()
                Case enumAccionesDeDocumento.Guardar
                    Guardar()
                Case enumAccionesDeDocumento.Imprimir
                    imprimirDocumento()
                Case enumAccionesDeDocumento.Incidencia
                    mostrarIncidencias(gobjEJBDocumento)
                Case enumAccionesDeDocumento.Nuevo
                    Nuevo()
                Case enumAccionesDeDocumento.Rechazar
                    Rechazar()
                Case enumAccionesDeDocumento.Ninguna
                Case enumAccionesDeDocumento.Ver
            End Select

        Catch ex As Exception
            MessageBox.Show("´Código(3):Problema al cargar el documento, Informe al administrador del sistema " & _
                            "documento:" & gobjEJBDocumento.codigo_de_documento)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the loaded document into the form. With blnInicializaBloqueEncabezado False, the
    ''' code, creation date and state boxes keep their current text.
    ''' </summary>
    Private Sub mostrarDatos(Optional ByVal blnInicializaBloqueEncabezado As Boolean = True)
        Dim limite As Integer = 0
        Dim contados As Integer = 0

        Try
            If blnInicializaBloqueEncabezado = True Then
                txtCodigo.Text = gobjEJBDocumento.codigo_de_documento
                dtpFechaDeCreacion.Value = gobjEJBDocumento.fechacreacion
                txtEstado.Text = gobjEJBDocumento.estado_documento
            End If

            ' Both descripcion and asunto are overwritten with the window caption, so a later save
            ' sends the caption as these values.
            gobjEJBDocumento.descripcion = Me.Text
            gobjEJBDocumento.asunto = Me.Text

            'CARGAMOS DOS AREAS DE TRABAJOS(Solicitante y Aduana)
            txtEmisor.Text = gobjEJBDocumento.usuario_Solicitante.nombre & " " & gobjEJBDocumento.usuario_Solicitante.apellido_Paterno & " " & _
                gobjEJBDocumento.usuario_Solicitante.apellido_Materno

            ' Needs at least one element in documentoAduanaMultiple. If the array is missing or
            ' empty, the outer Catch ends the method quietly and later fields stay unset.
            txtFechaSalida.Value = gobjEJBDocumento.documentoAduanaMultiple(0).finicioOperacion

            Try
                limite = gobjEJBDocumento.relacion_Archivos.Length
                For contados = 0 To limite - 1
                Next
            Catch errb As Exception

            End Try


            Try
                If gobjEJBDocumento.documentoAduanaMultiple(0).aduanaMultipleEmpresas Is Nothing = False Then
                    limite = gobjEJBDocumento.documentoAduanaMultiple(0).aduanaMultipleEmpresas.Length
                    contados = 0

                    For contados = 0 To limite - 1

                    Next
                End If
            Catch errc As Exception

            End Try


        Catch Err As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Decides which controls can be used, working from the document state, the user's role and the
    ''' user's company.
    ''' </summary>
    Protected Sub habilitarDeshabilitarCaptura() Implements MFB.habilitarDeshabilitarCaptura

        ' A new or in-elaboration document can be edited only if the user has the role. Without
        ' the role, an in-elaboration document falls into the read-only branch below.
        If (gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoNuevo Or _
                gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion) And _
                mdlGenerales.tieneElRolUsuario(pTipoRolDocumento).Equals(PAR_ControlMensajes.RespuestaCorrecta) = True Then
            ' Full editing also requires that the document's company equal the logged-in user's
            ' company.
            If gobjEJBDocumento.nidempresa = PAR_ValidaUsuario.nidempresa Then
                mdlGenerales.habilitaDeshabilitaControles(Me, True)
                MyBase.habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)
            Else
                mdlGenerales.habilitaDeshabilitaControles(Me, False)
                MyBase.habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)
                'La empresa muestra tan sólo visibilidad del área de capitanía, en solo lectura.
                btnVerDocumento.Visible = True
                btnVerDocumento.Enabled = True
                btnCarta.Visible = False
                txtNota.Enabled = True
                txtNota.ReadOnly = True
                UcArchivos1.paraVisualizar()


            End If

        ElseIf gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAutorizadoPorAduana Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoPreautorizadoPorCapitania Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAprobado Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoPreautorizadoPorAduana Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAutorizadoPorCapitania Or _
        gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEsperadoEnAduana Then


            ' Read-only view. The document viewer is shown and the letter button is hidden. The
            ' note stays enabled but read-only, so it can be scrolled but not changed.
            btnVerDocumento.Visible = True
            btnVerDocumento.Enabled = True
            btnCarta.Visible = False
            txtNota.Enabled = True
            txtNota.ReadOnly = True
            ' Printing is unlocked only when both conditions hold: the document is approved and
            ' the user's company is "10".
            If gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAprobado And PAR_ValidaUsuario.nidempresa.Equals("10") Then
                BarraSuperior1.tlbarBtnImpresion.Enabled = True
            End If
            UcArchivos1.paraVisualizar()

        ElseIf gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEsperadoEnAduana And _
                mdlGenerales.tieneElRolUsuario(pTipoRolDocumento).Equals(PAR_ControlMensajes.RespuestaCorrecta) = True Then
        End If
        ' These header fields are locked in every state, even after the full unlock above.
        txtCodigo.Enabled = False
        txtEmisor.Enabled = False
        txtEstado.Enabled = False
        dtpFechaDeCreacion.Enabled = False
        buscaPatente.Enabled = False

        ' The exit-code and reference fields exist only for company "10". They are editable while
        ' the document is in elaboration, shown but locked once it is approved or authorized by
        ' customs, and hidden otherwise.
        If PAR_ValidaUsuario.nidempresa.Equals("10") And gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion Then
            lbCodigo.Visible = True
            txtCodigoSalida.Visible = True
            txtCodigoSalida.Enabled = True
            txtCodigoSalida.ReadOnly = False
            txtref.Enabled = True
            txtRefAlfa.Enabled = True
            txtImporte.Enabled = True
        ElseIf PAR_ValidaUsuario.nidempresa.Equals("10") And (gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAprobado Or gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAutorizadoPorAduana) Then
            txtCodigoSalida.Enabled = False
            lbCodigo.Visible = True
            txtCodigoSalida.Visible = True
            txtref.Enabled = False
            txtRefAlfa.Enabled = False
            txtImporte.Enabled = False
        Else
            lbCodigo.Visible = False
            txtCodigoSalida.Visible = False
            txtref.Enabled = False
            txtRefAlfa.Enabled = False
            txtImporte.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Starts a new permit. With blnLimpiar False the form's fields stay, as Copiar needs; only the
    ''' attached files go, since the new permit needs its own.
    ''' </summary>
    Sub Nuevo(Optional ByVal blnLimpiar As Boolean = True)
        Dim blnin As Boolean = True

        ' If creation is refused, the form keeps the open document and only shows the message.
        If validaPermisoDeCreacion(mdlGenerales.enumTipoDocumento.permisoSalida) Then
            ' Replaced only once creation is allowed, so a refused user keeps the open document.
            gobjEJBDocumento = New ClsDocumento
            gobjEJBDocumento.nidempresa = PAR_ValidaUsuario.nidempresa
            ' Controls are unlocked before the clearing, so limpiarControles works on enabled
            ' controls.
            mdlGenerales.habilitaDeshabilitaControles(Me, True)

            gEstadoDocumentoActual = enumEstadoDeDocumento.estadoNuevo
            If blnLimpiar Then
                mdlGenerales.limpiarControles(Me)
            Else
                ' Passing Nothing empties the attachment list.
                UcArchivos1.agregarArchivos(Nothing)
            End If
            ' From here on, the exit date cannot be set earlier than today.
            txtFechaSalida.MinDate = Date.Today

            txtEmisor.Text = PAR_ValidaUsuario.NUsuario
            txtEstado.Text = "Nuevo"
            txtCodigo.Text = "En Elaboración"

            ' The left and right navigation buttons are hidden, since an unsaved permit has no
            ' neighbours to step to.
            BarraSuperior1.tlbarBtnIzq.Visible = False
            BarraSuperior1.tlbarBtnDer.Visible = False
            btnVerDocumento.Visible = False
            btnCarta.Visible = True
            ' The read-only view, which Init shows before this runs, leaves the note locked.
            txtNota.ReadOnly = False

            Call habilitarDeshabilitarCaptura()
            Call habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)


            blnin = True

        Else
            MsgBox("El Documento no debe ser creado por miembros de API")
            blnin = False
        End If


        ' Runs whether or not creation was allowed.
        EnlazarControles()


        txtCarta.Focus()

    End Sub

    ''' <summary>
    ''' Each step runs only if the one before it succeeded: data check, assignment check, save,
    ''' digital signature, then the flow change. A failure shows one message and leaves the state as
    ''' it was.
    ''' </summary>
    Sub Aprobar()
        Cursor = Cursors.WaitCursor

        If validaDatos() = True Then
            If validaAutoAsignacion(False) Then

                ' The document is saved before it is signed. The state moves to approved only
                ' after ControlDeFlujos succeeds for the user's company and user id.
                If actualizacionDeDocumento() Then
                    If MyBase.firmarDocumentoDigitalmente() Then

                        If MyBase.ControlDeFlujos(PAR_ValidaUsuario.nidempresa, PAR_ValidaUsuario.nidusuario) = True Then
                            gobjEJBDocumento.nidestado_documento = mdlGenerales.enumEstadoDeDocumento.estadoAprobado

                            Me.txtEstado.Text = "Aprobado"
                            gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoAprobado
                            mdlGenerales.habilitaDeshabilitaControles(Me, False)
                            habilitarDeshabilitarCaptura()
                            habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)
                        Else

                            MsgBox("Problema con el Cambio de Flujo")
                        End If

                    Else
                        MsgBox("Error al firmar digitalmente el documento")
                    End If
                Else
                    MsgBox("Error en la Actualización Antes del Firmado")
                End If

            Else
                MsgBox("El documento esta siendo operado por otro usuario")
            End If
        Else
            MsgBox("El documento debe estar completo en su información, debe llenar todos los campos")
        End If
        ' The cursor reset and the refresh of buttons and capture run on every path, including
        ' failures.
        Cursor = Cursors.Default
        habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)
        habilitarDeshabilitarCaptura()
    End Sub
    ''' <summary>
    ''' A new document is created, while one in elaboration or sent back for correction is updated.
    ''' Both paths end in elaboration and set gblnHuboCambios.
    ''' </summary>
    Private Sub Guardar()
        If validaDatos() Then
            If gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoNuevo Then
                If CrearDocumento() Then
                    gobjEJBDocumento.nidestado_documento = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion
                    gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion
                    MsgBox("Documento creado con éxito, No olvide Firmar")

                    gblnHuboCambios = True
                Else
                    ' After a failed creation, only the document object is marked Ninguno.
                    ' gEstadoDocumentoActual stays new, so the next Guardar tries to create again.
                    gobjEJBDocumento.nidestado_documento = enumEstadoDeDocumento.Ninguno
                    MsgBox("Problemas al Crear el Documento, Verifique el Numero de Viaje")
                End If
            ElseIf gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion Or _
                gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnviadoPorCorreccion Then
                ' A failed update shows no message and changes no state.
                If actualizacionDeDocumento() Then
                    gobjEJBDocumento.nidestado_documento = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion
                    gEstadoDocumentoActual = mdlGenerales.enumEstadoDeDocumento.estadoEnElaboracion


                    gblnHuboCambios = True

                    MsgBox("Documento actualizado, No olvide Firmar")
                End If
            End If

            ' The document is reloaded by its nid after any attempt, so the form reflects what is
            ' stored.
            obtenerDocumento(gobjEJBDocumento.nid)
            habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)
        Else
            MsgBox("Debe llenar todos los campos ")
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts a new permit from the open one, keeping its fields. A user of company "10" is refused
    ''' as in Nuevo.
    ''' </summary>
    Sub Copiar()
        ' With False, Nuevo keeps the form's field values, and only the attachments and the header
        ' text are reset.
        Nuevo(False)
    End Sub
End Class
