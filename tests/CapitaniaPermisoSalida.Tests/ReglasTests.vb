''' <summary>The rules the jobs rest on: validation, capture by state and company, Init's actions, failures.</summary>
Public Class ReglasTests
    Inherits PruebaDeForma

    ''' <summary>
    ''' Each case blanks one field from a different part of the capture after Llena has filled them
    ''' all. The save must then stop with the single generic message and mark only that control:
    ''' txtBuque stays unmarked and the state stays "Nuevo".
    ''' </summary>
    <Theory>
    <InlineData("txtCapitan")>
    <InlineData("txtTRB")>
    <InlineData("totalCarga")>
    <InlineData("UcArchivos1")>
    <InlineData("txtEdo")>
    Public Sub ValidaCampos_UnCampoVacioDeCualquierGrupoImpideGuardar(ByVal campo As String)
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        Llena(wForma)
        Dim wCampo As Control = wForma.Controls.Find(campo, True).Single()
        ' The attachment control is not emptied through Text. The test calls agregarArchivos with
        ' Nothing instead, and every other control is cleared by setting Text to "".
        If TypeOf wCampo Is ucArchivos Then wForma.UcArchivos1.agregarArchivos(Nothing) Else wCampo.Text = ""
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Debe llenar todos los campos ", Mensajes.Single())
        Assert.NotEqual("", wForma.errorProviderForm.GetError(wCampo))
        Assert.Equal("", wForma.errorProviderForm.GetError(wForma.txtBuque))
        Assert.Equal("Nuevo", wForma.txtEstado.Text)
    End Sub

    ''' <summary>
    ''' User "3" on a saved permit must supply both the exit code and the reference. With only the
    ''' code entered, only txtref is marked. Once txtref is filled too, the update goes through and
    ''' keeps the code as typed.
    ''' </summary>
    <Fact>
    Public Sub ValidaCampos_LaAutoridadDebeDarCodigoYReferencia()
        Dim wForma As capitaniaPermisoSalida = Abre("3", PermisoCreado())
        wForma.txtCodigoSalida.Text = "PS-ZLO-2026-0451"
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Equal("Verifique este campo", wForma.errorProviderForm.GetError(wForma.txtref))
        Assert.Equal("", wForma.errorProviderForm.GetError(wForma.txtCodigoSalida))

        wForma.txtref.Text = "4410027781"
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        ' Last is used because the refused first save may also have put a message in the list.
        Assert.Equal("Documento actualizado, No olvide Firmar", Mensajes.Last())
        Assert.Equal("PS-ZLO-2026-0451", wForma.txtCodigoSalida.Text)
    End Sub

    ''' <summary>
    ''' The same stored permit is opened three times: by user "1" before approval, by "1" after
    ''' Aprueba, and by "3" after it. Each time the enabled, visible and read-only flags must come
    ''' from the stored state and the opening user, not from an earlier form.
    ''' </summary>
    <Fact>
    Public Sub Captura_SigueAlEstadoYALaEmpresa()
        Dim wNid As String = PermisoCreado()
        Dim wForma As capitaniaPermisoSalida = Abre("1", wNid)
        Assert.True(wForma.txtCapitan.Enabled AndAlso wForma.txtEdo.Enabled AndAlso Not wForma.txtNota.ReadOnly)
        Assert.False(wForma.txtCodigoSalida.Visible OrElse wForma.txtref.Enabled OrElse wForma.txtCodigo.Enabled OrElse wForma.buscaPatente.Enabled)
        Assert.True(wForma.BarraSuperior1.tlbarBtnGrabar.Enabled AndAlso Not wForma.BarraSuperior1.tlbarBtnImpresion.Enabled)
        ' The form is closed before Aprueba, so the next Abre must derive its flags from a fresh
        ' load.
        Cierra()

        Aprueba(wNid)

        wForma = Abre("1", wNid)
        Assert.False(wForma.txtCapitan.Enabled OrElse wForma.txtEdo.Enabled OrElse wForma.btnCarta.Visible OrElse wForma.txtCodigoSalida.Visible)
        ' After approval txtNota stays enabled but read-only, and the linked letter can still be
        ' opened.
        Assert.True(wForma.txtNota.Enabled AndAlso wForma.txtNota.ReadOnly AndAlso wForma.btnVerDocumento.Enabled)
        Assert.False(wForma.BarraSuperior1.tlbarBtnGrabar.Enabled OrElse wForma.BarraSuperior1.tlbarBtnImpresion.Enabled)
        Cierra()

        wForma = Abre("3", wNid)
        Assert.True(wForma.txtCodigoSalida.Visible AndAlso wForma.BarraSuperior1.tlbarBtnImpresion.Enabled)
        Assert.False(wForma.txtCodigoSalida.Enabled OrElse wForma.txtref.Enabled OrElse wForma.txtImporte.Enabled)
    End Sub

    ''' <summary>
    ''' The action passed to Abre runs on load. Ver leaves the state alone, Guardar saves and
    ''' reports, Copiar turns the form into a new permit, and Aprobar and Rechazar move the state.
    ''' The messages are joined with "|", so an empty expectation means no message was shown at all.
    ''' </summary>
    <Theory>
    <InlineData("Ver", "En Elaboración", "")>
    <InlineData("Guardar", "En Elaboración", "Documento actualizado, No olvide Firmar")>
    <InlineData("Copiar", "Nuevo", "")>
    <InlineData("Aprobar", "Aprobado", "")>
    <InlineData("Rechazar", "Rechazado", "")>
    Public Sub Init_EjecutaLaAccionInicial(ByVal accion As String, ByVal estado As String, ByVal mensaje As String)
        Dim wForma As capitaniaPermisoSalida = Abre("1", PermisoCreado(), accion)
        ' DoEvents drains pending window messages, so work queued by the initial action has run
        ' before the asserts.
        Application.DoEvents()
        Assert.Equal(estado, wForma.txtEstado.Text)
        Assert.Equal(mensaje, String.Join("|", Mensajes))
    End Sub

    ''' <summary>
    ''' The form loads with the proper key; the key is swapped only afterwards. A refused save shows
    ''' nothing and puts the stored captain back. A refused approval reports the pre-signing failure
    ''' and leaves the state as it was. Printing with a different planning key names the permit's
    ''' nid.
    ''' </summary>
    <Fact>
    Public Sub ServicioQueRehusa_NiGuardaNiApruebaYLoDice()
        Dim wNid As String = PermisoCreado()
        Dim wForma As capitaniaPermisoSalida = Abre("1", wNid)
        PAR_ControlMensajes.CifradoDocumento = "llave ajena"
        wForma.txtCapitan.Text = "LUIS ORTEGA PAZ"
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Assert.Empty(Mensajes)
        Assert.Equal("ERNESTO RAMIREZ SOTO", wForma.txtCapitan.Text)

        wForma.BarraSuperior1.tlbarBtnAprobar.PerformClick()
        Assert.Equal("Error en la Actualización Antes del Firmado", Mensajes.Single())
        Assert.Equal("En Elaboración", wForma.txtEstado.Text)

        PAR_ControlMensajes.CifradoDocumentoPlaneacion = "llave ajena"
        wForma.imprimirDocumento()
        Assert.Contains("Cifrado no valido para el documento " & wNid, Mensajes)
    End Sub

End Class
