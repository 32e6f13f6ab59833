Imports CrystalDecisions.CrystalReports.Engine

''' <summary>One test for each job of the form, driven from the start as a user drives it.</summary>
Public Class TrabajosTests
    Inherits PruebaDeForma

    ''' <summary>
    ''' User "1" with no nid gets a blank capture. The code shows "En Elaboración" until the first
    ''' save, the emitter comes from the session user, and the ports catalog holds 10 rows. User "3"
    ''' is refused both when opening a new permit and when copying, yet can still approve an
    ''' existing permit.
    ''' </summary>
    <Fact>
    Public Sub NuevoPermiso_AbreLaCapturaYSeNiegaALaAutoridad()
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        Assert.Equal("Nuevo", wForma.txtEstado.Text)
        Assert.Equal("En Elaboración", wForma.txtCodigo.Text)
        Assert.Equal("JUAN PEREZ LOPEZ", wForma.txtEmisor.Text)
        Assert.Equal(10, wForma.DS_Auxiliar1.PUERTOS.Rows.Count)
        wForma.cmbMuelles.Value = "4"
        ' The dock combo stores the key "4" as Value but displays the dock's name as Text.
        Assert.Equal("TERMINAL ESPECIALIZADA DE CONTENEDORES II", wForma.cmbMuelles.Text)
        Assert.True(wForma.txtCapitan.Enabled AndAlso wForma.btnCarta.Enabled AndAlso wForma.BarraSuperior1.tlbarBtnGrabar.Enabled)
        Assert.False(wForma.txtNota.ReadOnly)
        Cierra()

        ' Only the refusal message is checked, so the returned form is not kept.
        Abre("3")
        Assert.Contains("El Documento no debe ser creado por miembros de API", Mensajes)
        Cierra()

        wForma = Abre("3", PermisoCreado())
        wForma.BarraSuperior1.tlbarBtnCopiar.PerformClick()
        ' Single shows the copy is refused before any other message. The form keeps the original
        ' permit, so the approval that follows still applies to it.
        Assert.Equal("El Documento no debe ser creado por miembros de API", Mensajes.Single())
        DaCodigoYReferencia(wForma)
        wForma.BarraSuperior1.tlbarBtnAprobar.PerformClick()
        Assert.Equal("Aprobado", wForma.txtEstado.Text)
    End Sub

    ''' <summary>
    ''' btnCarta takes the approved no-debt letter and copies its voyage and vessel data into the
    ''' permit. txtBuque is then read-only because the vessel comes from the letter. cmbPuertos
    ''' holds the port code "USLGB" as Value, not the name.
    ''' </summary>
    <Fact>
    Public Sub CartaNoAdeudo_LlenaElBuqueDeSuViaje()
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        wForma.btnCarta.PerformClick()
        Assert.Equal("API-261210-0001", wForma.txtCarta.Text)
        Assert.Equal("1", wForma.txtNidCarta.Text)
        Assert.Equal("5001", wForma.txtVID.Text)
        Assert.Equal("MSC ANTONELLA", wForma.txtBuque.Text)
        Assert.True(wForma.txtBuque.ReadOnly)
        Assert.Equal("PANAMA", wForma.txtBandera.Text)
        Assert.Equal(12.5, wForma.txtCaladoProa.Value)
        Assert.Equal(12.5, wForma.txtCaladoPopa.Value)
        Assert.Equal(65000.0, wForma.txtTRB.Value)
        Assert.Equal(38000.0, wForma.txtTRN.Value)
        Assert.Equal(275.3, wForma.txtEslora.Value)
        Assert.Equal(New Date(2026, 12, 18, 14, 0, 0), wForma.dtpFechaZarpe.Value)
        Assert.Equal("USLGB", wForma.cmbPuertos.Value)
        Assert.Equal("3", wForma.cmbMuelles.Value)
        Assert.Equal("9321483", wForma.txtMatricula.Text)
    End Sub

    ''' <summary>
    ''' The service's control file is written into Carpeta before the form opens. It is copied from
    ''' the embedded resource with estado_documento 3 changed to 1, so the letter search finds no
    ''' letter to offer and txtCarta stays empty.
    ''' </summary>
    <Fact>
    Public Sub CartaNoAdeudo_SinCartasAprobadasLoAvisa()
        Directory.CreateDirectory(Carpeta)
        Using wSemilla As New StreamReader(GetType(WSEDIV2ControlEJBService).Assembly.GetManifestResourceStream("edicontrol.xml"))
            File.WriteAllText(Path.Combine(Carpeta, "edicontrol.xml"), wSemilla.ReadToEnd().Replace("<estado_documento>3<", "<estado_documento>1<"))
        End Using
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        wForma.btnCarta.PerformClick()
        Assert.Contains("No existen Documentos de Entrada", Mensajes)
        Assert.Equal("", wForma.txtCarta.Text)
    End Sub

    ''' <summary>
    ''' An empty new permit must mark every required field with "Verifique este campo" and mark the
    ''' attachment list with its own message. txtref is left unmarked because the reference is not
    ''' part of a new permit's capture. After Llena the save creates the permit: the code is "API-",
    ''' six digits and the sequence 0001, and the earlier marks are cleared.
    ''' </summary>
    <Fact>
    Public Sub Guardar_NuevoCompletoLoCreaEIncompletoLoMarca()
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Debe llenar todos los campos ", Mensajes.Single())
        For Each wCampo As Control In {wForma.txtVID, wForma.txtCapitan, wForma.cmbPuertos, wForma.txtTRB, wForma.txtNota, wForma.txtFac, wForma.txtRfcFacturacion, wForma.txtEdo}
            Assert.Equal("Verifique este campo", wForma.errorProviderForm.GetError(wCampo))
        Next
        Assert.Equal("Se debe agregar almenos un archivo", wForma.errorProviderForm.GetError(wForma.UcArchivos1))
        Assert.Equal("", wForma.errorProviderForm.GetError(wForma.txtref))

        Llena(wForma)
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Documento creado con éxito, No olvide Firmar", Mensajes.Last())
        Assert.Matches("^API-\d{6}-0001$", wForma.txtCodigo.Text)
        Assert.Equal("En Elaboración", wForma.txtEstado.Text)
        Assert.Equal("manifiesto.pdf", wForma.UcArchivos1.Descripcion(0))
        Assert.Equal("", wForma.errorProviderForm.GetError(wForma.txtCapitan))
    End Sub

    ''' <summary>
    ''' Changes saved on a permit still in elaboration must survive a close and a fresh load by nid,
    ''' not just remain visible in the open form.
    ''' </summary>
    <Fact>
    Public Sub Guardar_EnElaboracionActualizaLoQueMuestraLaRecarga()
        Dim wNid As String = PermisoCreado()
        Dim wForma As capitaniaPermisoSalida = Abre("1", wNid)
        wForma.txtCapitan.Text = "LUIS ORTEGA PAZ"
        wForma.txtEdo.Text = "JALISCO"
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Documento actualizado, No olvide Firmar", Mensajes.Last())
        Cierra()

        wForma = Abre("1", wNid)
        Assert.Equal("LUIS ORTEGA PAZ", wForma.txtCapitan.Text)
        Assert.Equal("JALISCO", wForma.txtEdo.Text)
    End Sub

    ''' <summary>
    ''' Opening by nid must restore every stored field. The combos show the names resolved from
    ''' their stored keys, and the attachment list holds exactly one file.
    ''' </summary>
    <Fact>
    Public Sub PermisoGuardado_AbiertoPorNidMuestraCadaCampo()
        Dim wForma As capitaniaPermisoSalida = Abre("1", PermisoCreado())
        With wForma
            Assert.Equal("En Elaboración", .txtEstado.Text)
            Assert.Equal("API-261210-0001", .txtCarta.Text)
            Assert.Equal("5001", .txtVID.Text)
            Assert.Equal("MSC ANTONELLA", .txtBuque.Text)
            Assert.Equal("9321483", .txtMatricula.Text)
            Assert.Equal("ERNESTO RAMIREZ SOTO", .txtCapitan.Text)
            Assert.Equal(22, .txtNumTripulantes.Value)
            Assert.Equal("LONG BEACH", .cmbPuertos.Text)
            Assert.Equal("TERMINAL ESPECIALIZADA DE CONTENEDORES I", .cmbMuelles.Text)
            Assert.Equal("SERVICIOS PORTUARIOS DEL PACIFICO, S.A. DE C.V.", .cmbRemolcadores.Text)
            Assert.Equal(New Date(2026, 12, 18, 14, 0, 0), .dtpFechaZarpe.Value)
            ' These values are compared as Object arrays, so each Value must be a boxed Double
            ' equal to the literal; a Decimal holding the same number would not match.
            Assert.Equal(New Object() {120.5, 85.0, 640.0, 12.5, 275.3}, {.txtFreshWater.Value, .txtDisel.Value, .txtCombustible.Value, .txtCaladoPopa.Value, .txtEslora.Value})
            Assert.Equal({"0", "1500", "3", "42000"}, {.txtPasajerosPuerto.Text, .txtCargaPuerto.Text, .totalPasajeros.Text, .totalCarga.Text})
            Assert.Equal("ZARPE CON PRACTICO", .txtNota.Text)
            Assert.Equal("MEDITERRANEAN SHIPPING COMPANY MEXICO, S.A. DE C.V.", .txtNombreFac.Text)
            Assert.Equal("AV. TENIENTE AZUETA 9", .txtDireccionFac.Text)
            Assert.Equal("MSC030101AB1", .txtRfc.Text)
            Assert.Equal({"MSC MEXICO SA DE CV", "MME9503015K2", "AV. JUAREZ 100", "CENTRO", "28200", "3143311400", "MANZANILLO", "COLIMA"},
                         {.txtFac.Text, .txtRfcFacturacion.Text, .txtDomicilio.Text, .txtColonia.Text, .txtCp.Text, .txtTelefono.Text, .txtCiudad.Text, .txtEdo.Text})
            Assert.Equal(1, .UcArchivos1.Cuantos())
            Assert.Equal("manifiesto.pdf", .UcArchivos1.Descripcion(0))
        End With
    End Sub

    ''' <summary>
    ''' User "3" on a permit in elaboration may only edit the exit code and the payment fields,
    ''' while the company's capture is locked. Saving with a reference but no code fails with a
    ''' message specific to the code, not the generic field mark.
    ''' </summary>
    <Fact>
    Public Sub Autoridad_EnElaboracionSoloCapturaCodigoYPago()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoCreado())
        Assert.True(wForma.txtCodigoSalida.Visible AndAlso wForma.txtCodigoSalida.Enabled AndAlso Not wForma.txtCodigoSalida.ReadOnly)
        Assert.True(wForma.txtref.Enabled AndAlso wForma.txtRefAlfa.Enabled AndAlso wForma.txtImporte.Enabled)
        Assert.False(wForma.txtCapitan.Enabled OrElse wForma.cmbPuertos.Enabled OrElse wForma.txtFac.Enabled OrElse wForma.btnCarta.Visible)
        Assert.True(wForma.txtNota.ReadOnly)

        wForma.txtref.Text = "4410027781"
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Debe llenar todos los campos ", Mensajes.Single())
        Assert.Equal("Debe Capturar el Codigo", wForma.errorProviderForm.GetError(wForma.txtCodigoSalida))
    End Sub

    ''' <summary>
    ''' User "4" takes the permit through the Autoasignar action. An approval attempt by user "3" is
    ''' then refused and the state stays in elaboration. When "4" approves, exactly one signature
    ''' record exists. Its creation date is the captain's signature date, and afterwards the
    ''' authority fields and Approve are locked while printing is enabled.
    ''' </summary>
    <Fact>
    Public Sub Aprobar_FirmaYBloqueaSalvoSiOtroUsuarioLoOpera()
        Dim wNid As String = PermisoCreado()
        Abre("4", wNid, "Autoasignar")
        Cierra()
        Dim wForma As capitaniaPermisoSalida = Abre("3", wNid)
        DaCodigoYReferencia(wForma)
        wForma.BarraSuperior1.tlbarBtnAprobar.PerformClick()
        Assert.Equal("El documento esta siendo operado por otro usuario", Mensajes.Single())
        Assert.Equal("En Elaboración", wForma.txtEstado.Text)
        Cierra()

        wForma = Abre("4", wNid)
        DaCodigoYReferencia(wForma)
        wForma.BarraSuperior1.tlbarBtnAprobar.PerformClick()
        Assert.Equal("Aprobado", wForma.txtEstado.Text)
        Dim wFirma As ClsRelacionFirmaExpediente = wForma.gobjEJBDocumento.relacionFirmaExpediente.Single()
        Assert.Equal(CDate(wFirma.fcreacion), wForma.obtieneDeFechaFirmaCapitan())
        Assert.Equal("4", wFirma.nidusuario)
        Assert.False(wForma.txtCodigoSalida.Enabled OrElse wForma.txtref.Enabled OrElse wForma.BarraSuperior1.tlbarBtnAprobar.Enabled)
        Assert.True(wForma.BarraSuperior1.tlbarBtnImpresion.Enabled)
    End Sub

    <Fact>
    Public Sub Rechazar_EnElaboracionMuestraRechazado()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoCreado())
        DaCodigoYReferencia(wForma)
        ' Rejecting also disables saving, so a rejected permit cannot be edited again.
        wForma.BarraSuperior1.tlbarBtnRechazar.PerformClick()
        Assert.Equal("Rechazado", wForma.txtEstado.Text)
        Assert.False(wForma.BarraSuperior1.tlbarBtnGrabar.Enabled)
    End Sub

    ''' <summary>
    ''' Printing an approved permit opens one print window per report. The permit report carries the
    ''' code, destination, requester and signature string. The letter is set to landscape and
    ''' carries the signature date, the departure date and the authority's exit code.
    ''' </summary>
    <Fact>
    Public Sub Imprimir_AprobadoAbrePermisoYCartaApaisada()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoAprobado())
        wForma.BarraSuperior1.tlbarBtnImpresion.PerformClick()
        Dim wReportes() As ReportDocument = Ventanas(Of FormaDeImpresion)().Select(Function(v) CType(v.CrystalReportViewer1.ReportSource, ReportDocument)).ToArray()
        Dim wPermiso As ReportDocument = wReportes.OfType(Of CrPermisoSalida).Single()
        ' wValor returns the value of the report parameter with the given key. Single makes the
        ' test fail if that key is missing or appears twice.
        Dim wValor = Function(r As ReportDocument, nombre As String) r.Parametros.Single(Function(p) p.Key = nombre).Value
        Assert.Equal(wForma.txtCodigo.Text, wValor(wPermiso, "codigoDocumento"))
        Assert.Equal("LONG BEACH", wValor(wPermiso, "puertoDestino"))
        Assert.Equal("JUAN PEREZ LOPEZ", wValor(wPermiso, "usuarioSolicitante"))
        Assert.Equal("AGENCIA NAVIERA DEL PACIFICO, S.A. DE C.V.", wValor(wPermiso, "empresaSolicitante"))
        Assert.Equal(wForma.firmaReportes(), wValor(wPermiso, "expedienteFirma"))
        Assert.NotEqual("", wForma.firmaReportes())
        Dim wCarta As ReportDocument = wReportes.OfType(Of permisoAprobado).Single()
        Assert.Equal(CrystalDecisions.Shared.PaperOrientation.Landscape, wCarta.PrintOptions.PaperOrientation)
        Assert.Equal(wForma.obtieneDeFechaFirmaCapitan(), wValor(wCarta, "fechaFirmaCap"))
        Assert.Equal(New Date(2026, 12, 18, 14, 0, 0), wValor(wCarta, "fechaZarpe"))
        Assert.Equal("PS-ZLO-2026-0451", wValor(wCarta, "codigoPermisoSalida"))
    End Sub

    ''' <summary>
    ''' btnVerDocumento opens the no-debt letter linked to the permit. Controls.Find with True
    ''' searches nested containers, so the letter's fields are found by name wherever they sit.
    ''' </summary>
    <Fact>
    Public Sub VerCarta_AbreLaCartaElegida()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoCreado())
        wForma.btnVerDocumento.PerformClick()
        Dim wCarta As Form = Ventanas(Of CapitaniaCartaNoAdeudo.documentoCapitaniaNoAdeudo)().Single()
        Assert.Equal("API-261210-0001", wCarta.Controls.Find("txtCódigo", True).Single().Text)
        Assert.Equal("MSC ANTONELLA", wCarta.Controls.Find("txtBuque", True).Single().Text)
    End Sub

    ''' <summary>
    ''' Copying keeps the captured fields but resets the state to "Nuevo" and drops the attachments.
    ''' A file must be added before saving passes validation. The copy is saved under a new code,
    ''' and the service's listing for these arguments then holds two documents: the original and the
    ''' copy.
    ''' </summary>
    <Fact>
    Public Sub Copiar_DaUnPermisoNuevoConLosCamposQueSeGuardaConOtroCodigo()
        Dim wForma As capitaniaPermisoSalida = Abre("1", PermisoCreado())
        Dim wCodigo As String = wForma.txtCodigo.Text
        wForma.BarraSuperior1.tlbarBtnCopiar.PerformClick()
        Assert.Equal("Nuevo", wForma.txtEstado.Text)
        Assert.Equal("MSC ANTONELLA", wForma.txtBuque.Text)
        Assert.Equal("LONG BEACH", wForma.cmbPuertos.Text)
        Assert.Equal(0, wForma.UcArchivos1.Cuantos())
        wForma.UcArchivos1.agregarRutas(Path.Combine(Carpeta, "manifiesto.pdf"))
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Documento creado con éxito, No olvide Firmar", Mensajes.Last())
        Assert.NotEqual(wCodigo, wForma.txtCodigo.Text)
        Assert.Equal("ERNESTO RAMIREZ SOTO", wForma.txtCapitan.Text)
        Assert.Equal(2, WS_WSEDIV2ControlEJB.ConsultaDocumentos("31", "20").Length)
    End Sub

    ''' <summary>
    ''' The incidents window is found by its title, which contains the permit code. Column 2 lists
    ''' the steps in the order they were recorded, and column 1 names the user. Autoassigning then
    ''' gives the permit to user "3" both in the service and in the form's own copy.
    ''' </summary>
    <Fact>
    Public Sub IncidenciasYAutoasignacion()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoCreado())
        wForma.BarraSuperior1.tlbarBtnIncidencias.PerformClick()
        Dim wLista As ListView = Application.OpenForms.Cast(Of Form).Single(Function(v) v.Text = "Incidencias del documento " & wForma.txtCodigo.Text).Controls.OfType(Of ListView).Single()
        Dim wPasos = wLista.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToList()
        Assert.Equal({"Documento creado", "Documento autoasignado", "Detalle del permiso registrado", "Archivo almacenado: manifiesto.pdf"}, wPasos)
        Assert.Equal("JUAN PEREZ LOPEZ", wLista.Items(0).SubItems(1).Text)

        ' The saved permit starts with no holder, so the later value can only come from the
        ' button.
        Assert.Null(wForma.gobjEJBDocumento.nidAutoasignadoActual)
        wForma.BarraSuperior1.tlbarBtnAutoasignar.PerformClick()
        Assert.Equal("3", WS_WSEDIV2ControlEJB.AsignadoA(wForma.gobjEJBDocumento.nid, "10"))
        Assert.Equal("3", wForma.gobjEJBDocumento.nidAutoasignadoActual)
    End Sub

    ''' <summary>
    ''' Closing writes the nid, code and state, separated by tabs and ending with a newline, to
    ''' standard output for the host to read. Console.Out is restored in Finally, so a failing click
    ''' cannot leave later tests writing into this StringWriter.
    ''' </summary>
    <Fact>
    Public Sub Cerrar_LlamaALaConsultaDelAnfitrion()
        Dim wNid As String = PermisoCreado()
        Dim wForma As capitaniaPermisoSalida = Abre("1", wNid)
        Dim wSalida As New StringWriter
        Dim wConsola As TextWriter = Console.Out
        Console.SetOut(wSalida)
        Try
            wForma.BarraSuperior1.tlbarBtnCerrar.PerformClick()
        Finally
            Console.SetOut(wConsola)
        End Try
        Assert.Equal(wNid & vbTab & wForma.txtCodigo.Text & vbTab & "En Elaboración" & Environment.NewLine, wSalida.ToString())
    End Sub

End Class
