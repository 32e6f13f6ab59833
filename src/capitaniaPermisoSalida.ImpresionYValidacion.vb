' Prints a ship's departure permit and its approval letter from the values on this form, and
' validates the form before a document is rejected. imprimirDocumento calls obtenerDocumento
' first. It then fills one Crystal Reports permit from the controls and the shared
' gobjEJBDocumento, shows it in a FormaDeImpresion and hands off to imprimiCartaAprobacion for the
' second report. Rechazar calls validaDatos (which clears old error markers and runs
' ValidaCampos), then actualizacionDeDocumento, and only after both succeed calls
' RechazarDocumento. The BarraSuperior1 handlers route each toolbar button to one of these actions
' or to other form actions.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports MdlGeneralesEX.mdlGenerales
Imports MdlGeneralesEX.Mod_Valmelix

Partial Public Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MdlGeneralesEX.MFB


    ''' <summary>
    ''' Builds and shows the permit report, then the approval letter. Every parameter is set before
    ''' the viewer opens, so a failure on any line means no report window at all.
    ''' </summary>
    Public Sub imprimirDocumento()
        Try
            Dim forma As New MdlGeneralesEX.FormaDeImpresion
            Dim prt_Informacion_Documento As New CrPermisoSalida
            Dim usuario_Solicitante As String

            ' Runs before any parameter is read, so the controls and gobjEJBDocumento used below
            ' are in whatever state obtenerDocumento leaves them. CInt throws if nid cannot be
            ' converted, and the catch turns that into a message.
            Call obtenerDocumento(CInt(gobjEJBDocumento.nid))
            prt_Informacion_Documento.SetParameterValue("codigoDocumento", txtCodigo.Text)
            ' Dates go to the report as formatted text, not as Date values, so the report shows
            ' exactly this pattern.
            prt_Informacion_Documento.SetParameterValue("fechaCreacion", Format(txtFechaSalida.Value, "yyyy-MM-dd HH:mm:ss"))
            ' The end of validity is always 48 hours after the departure date. For example, 10:00
            ' on one day gives 10:00 two days later, and 23:30 gives 23:30 on the second day
            ' after. CDate throws if the control's value is not a date.
            prt_Informacion_Documento.SetParameterValue("fechaFin", Format(DateAdd(DateInterval.Hour, 48, CDate(txtFechaSalida.Value)), "yyyy-MM-dd HH:mm:ss"))
            prt_Informacion_Documento.SetParameterValue("bandera", txtBandera.Text)
            prt_Informacion_Documento.SetParameterValue("TRB", txtTRB.Value)
            prt_Informacion_Documento.SetParameterValue("TRN", txtTRN.Value)
            prt_Informacion_Documento.SetParameterValue("puertoDestino", cmbPuertos.Text)
            prt_Informacion_Documento.SetParameterValue("tripulantes", txtNumTripulantes.Value)
            prt_Informacion_Documento.SetParameterValue("pPuerto", txtPasajerosPuerto.Value)
            prt_Informacion_Documento.SetParameterValue("cargaEnPuerto", txtCargaPuerto.Value)
            ' The report's transit passengers and transit cargo come from the totalPasajeros and
            ' totalCarga controls, not from the in-port fields used two lines above.
            prt_Informacion_Documento.SetParameterValue("pTransito", totalPasajeros.Value)
            prt_Informacion_Documento.SetParameterValue("cargaTransito", totalCarga.Value)
            prt_Informacion_Documento.SetParameterValue("notas", txtNota.Text)
            prt_Informacion_Documento.SetParameterValue("fechaZarpe", Format(dtpFechaZarpe.Value, "yyyy-MM-dd HH:mm:ss"))
            prt_Informacion_Documento.SetParameterValue("muelle", cmbMuelles.Text)
            prt_Informacion_Documento.SetParameterValue("matricula", txtMatricula.Text)
            prt_Informacion_Documento.SetParameterValue("caladoProa", txtCaladoProa.Value)
            prt_Informacion_Documento.SetParameterValue("caladoPopa", txtCaladoPopa.Value)
            prt_Informacion_Documento.SetParameterValue("eslora", txtEslora.Value)
            prt_Informacion_Documento.SetParameterValue("combustible", txtCombustible.Value)
            prt_Informacion_Documento.SetParameterValue("freshWater", txtFreshWater.Value)
            prt_Informacion_Documento.SetParameterValue("disel", txtDisel.Value)
            prt_Informacion_Documento.SetParameterValue("nombreFacturar", txtNombreFac.Text)
            prt_Informacion_Documento.SetParameterValue("direccionFacturar", txtDireccionFac.Text.ToUpper)
            prt_Informacion_Documento.SetParameterValue("rfcFacturar", txtRfc.Text.ToUpper)
            prt_Informacion_Documento.SetParameterValue("nombreBuque", txtBuque.Text.ToUpper)
            prt_Informacion_Documento.SetParameterValue("capitan", txtCapitan.Text.ToUpper)
            prt_Informacion_Documento.SetParameterValue("remolcador", cmbRemolcadores.Text)
            ' The name is built as nombre, apellido_Paterno, apellido_Materno, joined by single
            ' spaces. If any of these members is Nothing, ToUpper throws and the catch below
            ' handles it.
            usuario_Solicitante = gobjEJBDocumento.usuario_Solicitante.nombre.ToUpper() + " " + gobjEJBDocumento.usuario_Solicitante.apellido_Paterno.ToUpper + " " + gobjEJBDocumento.usuario_Solicitante.apellido_Materno.ToUpper

            prt_Informacion_Documento.SetParameterValue("usuarioSolicitante", usuario_Solicitante)
            ' The same firmaReportes result also fills the letter's sellodigital parameter, so
            ' both reports carry the same signature value.
            prt_Informacion_Documento.SetParameterValue("expedienteFirma", firmaReportes())
            ' Throws if empresa_Solicitante or its razon_Social is Nothing, which stops both
            ' reports.
            prt_Informacion_Documento.SetParameterValue("empresaSolicitante", gobjEJBDocumento.empresa_Solicitante.razon_Social.ToUpper)

            ' The report is attached before Show, so the viewer opens with its parameters already
            ' filled.
            forma.CrystalReportViewer1.ReportSource = prt_Informacion_Documento
            forma.Show()

            ' Runs only after the permit form is shown, so the letter opens as a second window. It
            ' never opens if any step above threw.
            imprimiCartaAprobacion()


        Catch ex As Exception
            ' Only the exception's message is shown. The stack is not kept, and the method returns
            ' normally.
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Shows the approval letter in landscape. It reads the same controls as the permit and does
    ''' not reload the document. Its own catch shows any failure here in a message and keeps it away
    ''' from the permit form that is already open.
    ''' </summary>
    Private Sub imprimiCartaAprobacion()

        Dim pForma As New MdlGeneralesEX.FormaDeImpresion
        Dim reportePDS As New permisoAprobado
        Try


            reportePDS.SetParameterValue("buque", txtBuque.Text)
            reportePDS.SetParameterValue("TRB", txtTRB.Value)
            reportePDS.SetParameterValue("TRN", txtTRN.Value)
            reportePDS.SetParameterValue("matricula", txtMatricula.Text)
            reportePDS.SetParameterValue("capitan", txtCapitan.Text)
            reportePDS.SetParameterValue("puertoDestino", cmbPuertos.Text)
            reportePDS.SetParameterValue("numTripulantes", txtNumTripulantes.Value)
            reportePDS.SetParameterValue("cargaTomadaPuerto", txtCargaPuerto.Value)
            reportePDS.SetParameterValue("pasajerosTomadosPuerto", txtPasajerosPuerto.Value)
            reportePDS.SetParameterValue("cargaTransito", totalCarga.Value)
            reportePDS.SetParameterValue("pasajerosTransito", totalPasajeros.Value)
            ' Here the departure date is passed as a Date value, unlike the permit, which receives
            ' a formatted string.
            reportePDS.SetParameterValue("fechaZarpe", dtpFechaZarpe.Value)
            ' Unlike the permit, the shipping company, ship and captain names are passed as typed,
            ' without upper-casing.
            reportePDS.SetParameterValue("naviera", gobjEJBDocumento.empresa_Solicitante.razon_Social)
            ' Falls back to today's date when no signature record is available.
            reportePDS.SetParameterValue("fechaFirmaCap", obtieneDeFechaFirmaCapitan())
            reportePDS.SetParameterValue("codigoPermisoSalida", txtCodigoSalida.Value)
            reportePDS.SetParameterValue("sellodigital", firmaReportes())

            pForma.CrystalReportViewer1.ReportSource = reportePDS
            ' Orientation is set on the report before the form is shown, so the viewer renders it
            ' in landscape from the start.
            reportePDS.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            pForma.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Returns the creation date of the last entry in relacionFirmaExpediente, or today's date if
    ''' there is none. It never throws: the document, the array or an empty array all fall through
    ''' to the default.
    ''' </summary>
    Public Function obtieneDeFechaFirmaCapitan() As Date
        Dim i As Integer = 0
        ' The default is assigned before the Try, so if CDate fails on fcreacion the swallowed
        ' exception leaves today's date as the result.
        obtieneDeFechaFirmaCapitan = Date.Today
        Try
            If (Not gobjEJBDocumento Is Nothing) Then
                If (Not gobjEJBDocumento.relacionFirmaExpediente Is Nothing) Then
                    i = gobjEJBDocumento.relacionFirmaExpediente.Length
                    If (i > 0) Then
                        ' Takes the last element (index Length − 1). With three signature records
                        ' it reads index 2; with one it reads index 0.
                        obtieneDeFechaFirmaCapitan = CDate(gobjEJBDocumento.relacionFirmaExpediente(i - 1).fcreacion)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        Return obtieneDeFechaFirmaCapitan
    End Function
    ''' <summary>
    ''' Rejects the current document only if the form validates and the update succeeds. Each
    ''' failure shows its own message and exits before the button refresh at the end.
    ''' </summary>
    Public Sub Rechazar()
        If validaDatos() Then
            If actualizacionDeDocumento() Then
                RechazarDocumento()
                ' The state is checked after RechazarDocumento returns. Capture is locked and the
                ' status text changes only when the state then equals AprobadoPorAuxiliar.
                If (gEstadoDocumentoActual = enumEstadoDeDocumento.AprobadoPorAuxiliar) Then

                    Call habilitarDeshabilitarCaptura()
                    Call habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)

                    txtEstado.Text = "Rechazado"
                End If
            Else
                MessageBox.Show("Error el documento no puede ser actualizado")
                Exit Sub
            End If
        Else
            MessageBox.Show("Error de Validación de datos")
            Exit Sub
        End If
        ' Reached only when both checks passed, so the buttons are refreshed again from
        ' gEstadoDocumentoActual whether or not the state branch ran.
        Call habilitaBotonesPorEstado(gEstadoDocumentoActual, pTipoRolDocumento, gTipoDocumento, gobjEJBDocumento)

    End Sub

    ''' <summary>
    ''' Toolbar handlers each forward one BarraSuperior1 event to the matching form action.
    ''' </summary>
    Private Sub BarraSuperior1_ApiAprobar_Click() Handles BarraSuperior1.ApiAprobar_Click
        Aprobar()
    End Sub
    Private Sub BarraSuperior1_ApiAutoasignar_Click() Handles BarraSuperior1.ApiAutoasignar_Click
        Autoasignar("", "")
    End Sub

    Private Sub BarraSuperior1_ApiCerrar_Click() Handles BarraSuperior1.ApiCerrar_Click
        Call Salir()
    End Sub

    Private Sub BarraSuperior1_ApiCopiarDocumento_Click() Handles BarraSuperior1.ApiCopiarDocumento_Click
        Copiar()
    End Sub

    Private Sub BarraSuperior1_ApiDer_Click() Handles BarraSuperior1.ApiDer_Click

    End Sub

    Private Sub BarraSuperior1_ApiDesHacer_Click() Handles BarraSuperior1.ApiDesHacer_Click

    End Sub

    Private Sub BarraSuperior1_ApiGrabar_Click() Handles BarraSuperior1.ApiGrabar_Click
        Call Guardar()

    End Sub

    Private Sub BarraSuperior1_ApiImpresion_Click() Handles BarraSuperior1.ApiImpresion_Click
        imprimirDocumento()

    End Sub

    Private Sub BarraSuperior1_ApiIzq_Click() Handles BarraSuperior1.ApiIzq_Click

    End Sub
    Private Sub BarraSuperior1_ApiRechazar_Click() Handles BarraSuperior1.ApiRechazar_Click
        Call Rechazar()
    End Sub

    Private Sub BarraSuperior1_ApiNuevo_Click() Handles BarraSuperior1.ApiNuevo_Click

        Nuevo()

    End Sub

    ''' <summary>
    ''' Checks every required control and marks each empty one on errorProviderForm. It does not
    ''' stop at the first failure, so the user sees all problems at once. It returns 1 if any check
    ''' failed, otherwise 0. It assumes errorProviderForm was cleared beforehand, as validaDatos
    ''' does.
    ''' </summary>
    Private Function ValidaCampos() As Integer Implements MdlGeneralesEX.MFB.ValidaCampos

        ValidaCampos = 0

        ' The output code and the payment reference are required only when nidempresa equals "10",
        ' the only company that can type them. For any other value they may stay empty.
        If PAR_ValidaUsuario.nidempresa.Equals("10") Then

            If txtCodigoSalida.Text.Trim.Length = 0 Then
                errorProviderForm.SetError(txtCodigoSalida, "Debe Capturar el Codigo")
                ValidaCampos = 1
            End If

            If txtref.Text.Trim.Length = 0 Then
                errorProviderForm.SetError(txtref, "Verifique este campo")
                ValidaCampos = 1
            End If

        End If

        ' The remaining checks apply whatever the company. A field counts as empty when its text
        ' is empty or only whitespace.
        If txtVID.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtVID, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCarta.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCarta, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtBuque.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtBuque, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtBandera.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtBandera, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtMatricula.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtMatricula, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCapitan.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCapitan, "Verifique este campo")
            ValidaCampos = 1
        End If

        ' The numeric controls are checked through Value.ToString rather than Text. The calado,
        ' eslora and fuel fields further down are checked through Text.
        If (txtNumTripulantes.Value.ToString = "") Then
            errorProviderForm.SetError(txtNumTripulantes, "Verifique este campo")
            ValidaCampos = 1
        End If

        If (dtpFechaZarpe.Value.ToString = "") Then
            errorProviderForm.SetError(dtpFechaZarpe, "Verifique este campo")
            ValidaCampos = 1
        End If

        If cmbPuertos.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(cmbPuertos, "Verifique este campo")
            ValidaCampos = 1
        End If

        If cmbMuelles.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(cmbMuelles, "Verifique este campo")
            ValidaCampos = 1
        End If



        If txtTRB.Value.ToString = "" Then
            errorProviderForm.SetError(txtTRB, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtTRN.Value.ToString = "" Then
            errorProviderForm.SetError(txtTRN, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCaladoProa.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCaladoProa, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCaladoPopa.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCaladoPopa, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtEslora.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtEslora, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCombustible.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCombustible, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtFreshWater.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtFreshWater, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtDisel.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtDisel, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtNota.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtNota, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtPasajerosPuerto.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtPasajerosPuerto, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCargaPuerto.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCargaPuerto, "Verifique este campo")
            ValidaCampos = 1
        End If


        If totalPasajeros.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(totalPasajeros, "Verifique este campo")
            ValidaCampos = 1
        End If

        If totalCarga.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(totalCarga, "Verifique este campo")
            ValidaCampos = 1
        End If

        ' At least one attached file is required. The count comes from UcArchivos1.Cuantos, and
        ' the marker is set on the whole file control.
        If (UcArchivos1.Cuantos() = 0) Then
            errorProviderForm.SetError(UcArchivos1, "Se debe agregar almenos un archivo")
            ValidaCampos = 1
        End If


        If txtFac.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtFac, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtRfcFacturacion.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtRfcFacturacion, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtDomicilio.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtDomicilio, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtColonia.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtColonia, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCp.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCp, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtTelefono.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtTelefono, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtCiudad.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtCiudad, "Verifique este campo")
            ValidaCampos = 1
        End If

        If txtEdo.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtEdo, "Verifique este campo")
            ValidaCampos = 1
        End If

        ' The status text box must also be filled; Rechazar sets it to "Rechazado" only after this
        ' validation has passed.
        If txtEstado.Text.Trim.Length = 0 Then
            errorProviderForm.SetError(txtEstado, "Verifique este campo")
            ValidaCampos = 1
        End If

    End Function
    ''' <summary>
    ''' Returns True only when ValidaCampos reports no empty field. Markers from an earlier attempt
    ''' are removed first, so only the current failures stay visible.
    ''' </summary>
    Private Function validaDatos() As Boolean
        ' Validando Informacion de Usuario
        Dim mensajeError As Integer
        validaDatos = False
        mensajeError = 0
        ' Both clearing steps run before validation, so a field fixed since the last attempt loses
        ' its marker.
        Call limpiarMensajeroDeError(Me, errorProviderForm)
        errorProviderForm.Clear()
        mensajeError = ValidaCampos()

        If mensajeError = 1 Then
            validaDatos = False
            Exit Function
        End If

        validaDatos = True

    End Function

End Class
