' Saves and loads an exit permit on this form through the MFB interface. Values are copied from
' the on-screen controls into element 0 of gobjEJBDocumento's cappermisosalida and
' captpermisoentrada arrays. The permit is then sent to the WSEDIV2ControlEJB service with
' operation "I" to create it or "U" to update it, along with the document nid encrypted in a
' ClsCifrado. After a send that does not throw, each file listed in UcArchivos1 is stored.
' CrearDocumento builds and sends the permit only when the base form's code request leaves a
' non-empty nid on gobjEJBDocumento. EnlazarControles loads the port, berth and tug combos from
' XML catalogs before data is captured.
Imports MdlGeneralesEX
Imports MdlGeneralesEX.WSEDIV2ControlEJB

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports infragistics.win.ultrawingrid
#Region " Métodos implementados de Interface "
Partial Public Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MFB

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

#Region " Metodos implementados de la interface MFB"

    ''' <summary>
    ''' Sends the edited permit as an update and returns the service reply parsed as a Boolean.
    ''' Unlike CrearDocumento, this method does not create cappermisosalida(0) or
    ''' captpermisoentrada(0), so both must already exist, for example from CrearDocumento or a
    ''' prior load. Any exception that escapes the inner handlers makes it return False.
    ''' </summary>
    Private Function actualizacionDeDocumento() As Boolean Implements MFB.actualizacionDeDocumento
        Dim wresultadoACTD As Boolean = False

        Try
            ' Runs only when nobody holds the document. The current user's id is recorded locally
            ' only if Autoasignar reports True, so a refused self-assignment leaves
            ' nidAutoasignadoActual as Nothing.
            If gobjEJBDocumento.nidAutoasignadoActual Is Nothing Then
                If Me.Autoasignar(Mod_mediport.PAR_ValidaUsuario.nidempresa, Mod_mediport.PAR_ValidaUsuario.nidusuario) = True Then
                    gobjEJBDocumento.nidAutoasignadoActual = Mod_mediport.PAR_ValidaUsuario.nidusuario
                End If
            End If
            ' Update always stamps the permit's type, while creation takes gTipoDocumento.
            gobjEJBDocumento.tipodocumento = enumTipoDocumento.permisoSalida
            If (gobjEJBDocumento Is Nothing) Then
                gobjEJBDocumento.nidempresa = Mod_mediport.PAR_ValidaUsuario.nidempresa
                gobjEJBDocumento.nidusuario = Mod_mediport.PAR_ValidaUsuario.nidusuario
            Else
                gobjEJBDocumento.nidempresa = gobjEJBDocumento.nidempresa
                gobjEJBDocumento.nidusuario = gobjEJBDocumento.nidusuario
            End If

            ' A fresh ClsViajes that carries only the vid from txtVID replaces the permit's trip
            ' link on every save.
            Dim wclsViajes As New ClsViajes
            wclsViajes.vid = txtVID.Value
            gobjEJBDocumento.cappermisosalida(0).viajes = wclsViajes
            gobjEJBDocumento.cappermisosalida(0).niddocumento = gobjEJBDocumento.nid
            gobjEJBDocumento.cappermisosalida(0).eslora = txtEslora.Value
            gobjEJBDocumento.cappermisosalida(0).caladoproa = txtCaladoProa.Value
            gobjEJBDocumento.cappermisosalida(0).caladopopa = txtCaladoPopa.Value
            gobjEJBDocumento.cappermisosalida(0).combustible = txtCombustible.Value
            gobjEJBDocumento.cappermisosalida(0).disel = txtDisel.Value
            gobjEJBDocumento.cappermisosalida(0).freshwater = txtFreshWater.Value
            gobjEJBDocumento.cappermisosalida(0).nombrebuque = txtBuque.Value
            gobjEJBDocumento.cappermisosalida(0).bandera = txtBandera.Value
            gobjEJBDocumento.cappermisosalida(0).toneladasbrutas = txtTRB.Value
            gobjEJBDocumento.cappermisosalida(0).toneladasnetas = txtTRN.Value
            gobjEJBDocumento.cappermisosalida(0).matricula = txtMatricula.Value
            gobjEJBDocumento.cappermisosalida(0).puertodestino = cmbPuertos.Text
            gobjEJBDocumento.cappermisosalida(0).capitan = txtCapitan.Value
            gobjEJBDocumento.cappermisosalida(0).numtripulantes = txtNumTripulantes.Value
            gobjEJBDocumento.cappermisosalida(0).pasajerostomadosenpuerto = txtPasajerosPuerto.Value
            gobjEJBDocumento.cappermisosalida(0).tontomadasenpuerto = txtCargaPuerto.Value

            gobjEJBDocumento.cappermisosalida(0).totalpasajeros = totalPasajeros.Value
            gobjEJBDocumento.cappermisosalida(0).totaltoneladascarga = totalCarga.Value


            'nota
            gobjEJBDocumento.cappermisosalida(0).notadocumento = txtNota.Value

            ' The departure picker is sent as text in 24-hour "yyyy-MM-dd HH:mm:ss" form, so 2:05
            ' PM becomes "14:05:00" after the date part.
            gobjEJBDocumento.cappermisosalida(0).fechazarpe = Format(dtpFechaZarpe.Value, "yyyy-MM-dd HH:mm:ss")
            gobjEJBDocumento.cappermisosalida(0).muelle = cmbMuelles.Text
            gobjEJBDocumento.cappermisosalida(0).nidremolcador = cmbRemolcadores.Value
            gobjEJBDocumento.cappermisosalida(0).cartanoadeudo = txtNidCarta.Text

            ' A field that is blank after trimming is sent as "", but non-blank text is sent
            ' untrimmed: "   " becomes "", while " ABC " stays " ABC ". For rfc the check uses
            ' Text but the control's Value is sent.
            If txtNombreFac.Text.Trim.Length > 0 Then
                gobjEJBDocumento.cappermisosalida(0).nombrefacturar = txtNombreFac.Text
            Else
                gobjEJBDocumento.cappermisosalida(0).nombrefacturar = ""
            End If

            If txtDireccionFac.Text.Trim.Length > 0 Then
                gobjEJBDocumento.cappermisosalida(0).direccionfacturar = txtDireccionFac.Text
            Else
                gobjEJBDocumento.cappermisosalida(0).direccionfacturar = ""
            End If

            If txtRfc.Text.Trim.Length > 0 Then
                gobjEJBDocumento.cappermisosalida(0).rfc = txtRfc.Value
            Else
                gobjEJBDocumento.cappermisosalida(0).rfc = ""
            End If

            If txtCodigoSalida.Text.Trim.Length > 0 Then
                gobjEJBDocumento.cappermisosalida(0).codigoPermisoSalida = txtCodigoSalida.Text
            Else
                gobjEJBDocumento.cappermisosalida(0).codigoPermisoSalida = ""
            End If

            ' Billing and payment fields go into captpermisoentrada(0), not the exit permit. Only
            ' cappermisosalida(0) is passed to the service below, so these values stay on the
            ' shared gobjEJBDocumento.
            gobjEJBDocumento.captpermisoentrada(0).facturarNombre = txtFac.Text
            gobjEJBDocumento.captpermisoentrada(0).rfc = txtRfcFacturacion.Text
            gobjEJBDocumento.captpermisoentrada(0).domicilio = txtDomicilio.Text
            gobjEJBDocumento.captpermisoentrada(0).colonia = txtColonia.Text
            gobjEJBDocumento.captpermisoentrada(0).cp = txtCp.Text
            gobjEJBDocumento.captpermisoentrada(0).telefono = txtTelefono.Text
            gobjEJBDocumento.captpermisoentrada(0).ciudad = txtCiudad.Text
            gobjEJBDocumento.captpermisoentrada(0).nombre = txtNombre.Text
            gobjEJBDocumento.captpermisoentrada(0).estado = txtEdo.Text
            gobjEJBDocumento.captpermisoentrada(0).refNumerica = txtref.Text
            gobjEJBDocumento.captpermisoentrada(0).refAlfanumerica = txtRefAlfa.Text
            gobjEJBDocumento.captpermisoentrada(0).importe = txtImporte.Text


            'Aqui se hace la conexión con la EJB
            Dim wClsValidaUsuario As New ClsValidaUsuario
            Dim wclsCifrado As New ClsCifrado
            Dim wresultadoHabDoc As String = ""
            Dim wCambioDeidDoc As String = ""

            Try
                wClsValidaUsuario.nidempresa = Mod_mediport.PAR_ValidaUsuario.nidempresa
                wClsValidaUsuario.nidusuario = Mod_mediport.PAR_ValidaUsuario.nidusuario


                ' wClsValidaUsuario was created with New just above, so this branch only reports
                ' the message if that object is Nothing.
                If wClsValidaUsuario Is Nothing Then
                    MsgBox("Credenciales de validación de acceso no se pueden crear para enviar actualizacion" + vbNewLine + "Código:clDocumento(2)")
                Else

                    Try
                        ' The nid is encrypted with PAR_ControlMensajes.CifradoDocumento and sent
                        ' beside the permit in the ClsCifrado.
                        wCambioDeidDoc = gobjEJBDocumento.nid
                        wclsCifrado.PCifrado = Encriptado(PAR_ControlMensajes.CifradoDocumento, wCambioDeidDoc)

                        ' "U" selects the update operation, and the reply text is kept for the
                        ' parse at the end. A reply other than "True" or "False"
                        ' (case-insensitive) leaves the result False.
                        wresultadoHabDoc = Mod_mediport.WS_WSEDIV2ControlEJB.captPermisoSalidaDocumento(gobjEJBDocumento.cappermisosalida(0), "U", wClsValidaUsuario, wclsCifrado)

                        ' Attachments are stored only after the service call has returned. Each
                        ' file's Descripcion is passed as both the first and third argument, with
                        ' "N" in between.
                        If Me.UcArchivos1.Cuantos > 0 Then
                            For i As Integer = 0 To Me.UcArchivos1.Cuantos - 1
                                almacenarArchivo(UcArchivos1.Descripcion(i), "N", UcArchivos1.Descripcion(i))
                            Next
                        End If


                    Catch ex As Exception
                        MsgBox("Error en actualizacion de documento, verifique su conecxión de internet" + vbNewLine + "Código:clDocumento(2)")
                        Return False
                    End Try

                End If

            Catch ex As Exception
                ' A failure before or while building the credentials is only reported here.
                ' Execution then falls through to the reload, and the still-empty reply parses to
                ' False.
                MsgBox("Error en conversion de objetos" + vbNewLine + "Código:clDocumento(2)")
            End Try

            ' A service call or file storage that threw has already returned False above, keeping
            ' the edits on screen. Otherwise the form is reloaded from the server by nid, so it
            ' shows the stored document, and the reply "True" or "False" is the result.
            habilitarDeshabilitarCaptura()
            obtenerDocumento(gobjEJBDocumento.nid)

            ' If TryParse fails, wresultadoACTD keeps its initial False.
            Boolean.TryParse(wresultadoHabDoc, wresultadoACTD)
            Return wresultadoACTD

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Function ArchivosActualizaLista() As Boolean

    End Function

    ''' <summary>
    ''' Returns False only when gobjEJBDocumento.nid equals "", and True for any other value.
    ''' </summary>
    Private Function validaExistenciaDeDocumento() As Boolean
        Dim wresultadoVED As Boolean = True

        If gobjEJBDocumento.nid = "" Then
            wresultadoVED = False
        End If

        Return wresultadoVED
    End Function

    ''' <summary>
    ''' Creates the permit on the server with operation "I" and returns True once the send and file
    ''' storage finish without an exception. The service reply is kept in wresultadoDoc but does not
    ''' decide the result.
    ''' </summary>
    Private Function CrearDocumento() As Boolean
        Dim wresultadoCD As Boolean = False


        Dim i As Integer

        Try
            ' Creation takes its type from gTipoDocumento, and takes company, user and creation
            ' time from the session and the creation-date picker.
            gobjEJBDocumento.tipodocumento = gTipoDocumento
            gobjEJBDocumento.nidempresa = Mod_mediport.PAR_ValidaUsuario.nidempresa
            gobjEJBDocumento.nidusuario = Mod_mediport.PAR_ValidaUsuario.nidusuario
            gobjEJBDocumento.fechacreacion = Format(dtpFechaDeCreacion.Value, "yyyy-MM-dd HH:mm:ss")

            ' The base form is asked for a document code, and the nid check below depends on this
            ' call having set gobjEJBDocumento.nid. Here the self-assignment result is ignored,
            ' unlike in actualizacionDeDocumento.
            MyBase.obtenerCodigoDeDocumento("10")
            Me.Autoasignar(Mod_mediport.PAR_ValidaUsuario.nidempresa, Mod_mediport.PAR_ValidaUsuario.nidusuario)

            If gobjEJBDocumento.nid <> "" Then
                'En estas 3 líneas incluyo hija
                ReDim gobjEJBDocumento.cappermisosalida(0)
                gobjEJBDocumento.cappermisosalida(0) = New ClsCaptPermisoSalida

                Dim wclsViajes As New ClsViajes
                wclsViajes.vid = txtVID.Value
                gobjEJBDocumento.cappermisosalida(0).viajes = wclsViajes
                gobjEJBDocumento.cappermisosalida(0).niddocumento = gobjEJBDocumento.nid
                gobjEJBDocumento.cappermisosalida(0).eslora = txtEslora.Value
                gobjEJBDocumento.cappermisosalida(0).caladoproa = txtCaladoProa.Value
                gobjEJBDocumento.cappermisosalida(0).caladopopa = txtCaladoPopa.Value
                gobjEJBDocumento.cappermisosalida(0).combustible = txtCombustible.Value
                gobjEJBDocumento.cappermisosalida(0).disel = txtDisel.Value
                gobjEJBDocumento.cappermisosalida(0).freshwater = txtFreshWater.Value
                gobjEJBDocumento.cappermisosalida(0).nombrebuque = txtBuque.Value
                gobjEJBDocumento.cappermisosalida(0).bandera = txtBandera.Value
                gobjEJBDocumento.cappermisosalida(0).toneladasbrutas = txtTRB.Value
                gobjEJBDocumento.cappermisosalida(0).toneladasnetas = txtTRN.Value
                gobjEJBDocumento.cappermisosalida(0).matricula = txtMatricula.Value
                gobjEJBDocumento.cappermisosalida(0).puertodestino = cmbPuertos.Text
                gobjEJBDocumento.cappermisosalida(0).capitan = txtCapitan.Value
                gobjEJBDocumento.cappermisosalida(0).numtripulantes = txtNumTripulantes.Value
                gobjEJBDocumento.cappermisosalida(0).pasajerostomadosenpuerto = txtPasajerosPuerto.Value
                gobjEJBDocumento.cappermisosalida(0).tontomadasenpuerto = txtCargaPuerto.Value
                gobjEJBDocumento.cappermisosalida(0).totalpasajeros = totalPasajeros.Value
                gobjEJBDocumento.cappermisosalida(0).totaltoneladascarga = totalCarga.Value
                gobjEJBDocumento.cappermisosalida(0).notadocumento = txtNota.Value

                gobjEJBDocumento.cappermisosalida(0).fechazarpe = Format(dtpFechaZarpe.Value, "yyyy-MM-dd HH:mm:ss")
                gobjEJBDocumento.cappermisosalida(0).muelle = cmbMuelles.Text
                gobjEJBDocumento.cappermisosalida(0).cartanoadeudo = txtNidCarta.Text
                gobjEJBDocumento.cappermisosalida(0).nidremolcador = cmbRemolcadores.Value

                ' captpermisoentrada(0) is written without being created in this method, so it
                ' must already exist on gobjEJBDocumento, or the outer Catch returns False.
                gobjEJBDocumento.captpermisoentrada(0).facturarNombre = txtFac.Text
                gobjEJBDocumento.captpermisoentrada(0).rfc = txtRfcFacturacion.Text
                gobjEJBDocumento.captpermisoentrada(0).domicilio = txtDomicilio.Text
                gobjEJBDocumento.captpermisoentrada(0).colonia = txtColonia.Text
                gobjEJBDocumento.captpermisoentrada(0).cp = txtCp.Text
                gobjEJBDocumento.captpermisoentrada(0).telefono = txtTelefono.Text
                gobjEJBDocumento.captpermisoentrada(0).ciudad = txtCiudad.Text
                gobjEJBDocumento.captpermisoentrada(0).nombre = txtNombre.Text
                gobjEJBDocumento.captpermisoentrada(0).estado = txtEdo.Text
                gobjEJBDocumento.captpermisoentrada(0).refNumerica = txtref.Text
                gobjEJBDocumento.captpermisoentrada(0).refAlfanumerica = txtRefAlfa.Text
                gobjEJBDocumento.captpermisoentrada(0).importe = txtImporte.Text


                If txtNombreFac.Text.Trim.Length > 0 Then
                    gobjEJBDocumento.cappermisosalida(0).nombrefacturar = txtNombreFac.Text
                Else
                    gobjEJBDocumento.cappermisosalida(0).nombrefacturar = ""
                End If

                If txtDireccionFac.Text.Trim.Length > 0 Then
                    gobjEJBDocumento.cappermisosalida(0).direccionfacturar = txtDireccionFac.Text
                Else
                    gobjEJBDocumento.cappermisosalida(0).direccionfacturar = ""
                End If

                If txtRfc.Text.Trim.Length > 0 Then
                    gobjEJBDocumento.cappermisosalida(0).rfc = txtRfc.Value
                Else
                    gobjEJBDocumento.cappermisosalida(0).rfc = ""
                End If

                If txtCodigoSalida.Text.Trim.Length > 0 Then
                    gobjEJBDocumento.cappermisosalida(0).codigoPermisoSalida = txtCodigoSalida.Text
                Else
                    gobjEJBDocumento.cappermisosalida(0).codigoPermisoSalida = ""
                End If


                ' Shows the state and code that the code request placed on the shared document
                ' before the permit is sent.
                txtEstado.Text = gobjEJBDocumento.estado_documento
                txtCodigo.Text = gobjEJBDocumento.codigo_de_documento


                'Aqui se hace la conexión con la EJB
                Dim wClsCifrado As New ClsCifrado
                Dim wCambioDeidDoc As String = ""
                Dim wresultadoDoc As String = ""

                Dim wClsValidaUsuario As New ClsValidaUsuario
                wClsValidaUsuario.nidusuario = Mod_mediport.PAR_ValidaUsuario.nidusuario
                wClsValidaUsuario.nidempresa = Mod_mediport.PAR_ValidaUsuario.nidempresa

                wCambioDeidDoc = gobjEJBDocumento.nid
                wClsCifrado.PCifrado = Encriptado(PAR_ControlMensajes.CifradoDocumento, wCambioDeidDoc)


                ' Creation sends the shared PAR_ClsValidaUsuario, refreshed from the session,
                ' rather than the local wClsValidaUsuario filled just above. The update path sends
                ' its local object instead.
                Mod_mediport.PAR_ClsValidaUsuario.nidempresa = Mod_mediport.PAR_ValidaUsuario.nidempresa
                Mod_mediport.PAR_ClsValidaUsuario.nidusuario = Mod_mediport.PAR_ValidaUsuario.nidusuario

                wresultadoDoc = Mod_mediport.WS_WSEDIV2ControlEJB.captPermisoSalidaDocumento(gobjEJBDocumento.cappermisosalida(0), _
                                                                   "I", Mod_mediport.PAR_ClsValidaUsuario, wClsCifrado)


                'almacena los archivos seleccionados en el directorio de comprobantes
                If UcArchivos1.Cuantos > 0 Then
                    For i = 0 To UcArchivos1.Cuantos - 1
                        almacenarArchivo(UcArchivos1.Descripcion(i), "N", UcArchivos1.Descripcion(i))
                    Next
                End If

                ' Reached only if the send and every file store returned without throwing. The
                ' reply text is not inspected.
                wresultadoCD = True
            Else
                ' No nid was obtained, so no permit is built or sent. The current state is reset
                ' to Ninguno and False is returned.
                gEstadoDocumentoActual = enumEstadoDeDocumento.Ninguno
                wresultadoCD = False
            End If

            Return wresultadoCD

        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' For each catalog, the method clears its table in DS_Auxiliar1 and reads the XML file from
    ''' the catalogos folder beside the executable. It then resets the binding source and rebinds
    ''' the combo with the matching DataMember. Clearing first keeps rows from an earlier call from
    ''' being appended again. A missing or unreadable file throws out of this method, because
    ''' nothing here catches it.
    ''' </summary>
    Private Sub EnlazarControles() Implements MFB.EnlazarControles

        'Catalogo de Puertos ------------------
        DS_Auxiliar1.PUERTOS.Clear()
        ' ReadXml loads into the shared DS_Auxiliar1. The PUERTOS table must be cleared before it,
        ' since reading does not replace existing rows.
        DS_Auxiliar1.ReadXml(Application.StartupPath + "\catalogos\puertos.xml")
        BSPuertos.ResetBindings(False)
        Me.cmbPuertos.DataMember = "Puertos"
        cmbPuertos.DataBind()

        'Catalogo de Muelles ------------------
        DS_Auxiliar1.MUELLES.Clear()
        DS_Auxiliar1.ReadXml(Application.StartupPath + "\catalogos\muelles.xml")
        BSMuelles.ResetBindings(False)
        Me.cmbMuelles.DataMember = "Muelles"
        cmbMuelles.DataBind()


        'emp_remolcadores ------------------
        DS_Auxiliar1.EMP_REMOLCADORES.Clear()
        DS_Auxiliar1.ReadXml(Application.StartupPath + "\catalogos\EMP_REMOLCADORES.xml")
        BSRemolcadores.ResetBindings(False)
        ' cmbRemolcadores supplies nidremolcador through its Value, while the port and berth
        ' combos supply their displayed Text.
        Me.cmbRemolcadores.DataMember = "EMP_REMOLCADORES"
        cmbRemolcadores.DataBind()

    End Sub

#End Region


End Class
#End Region
