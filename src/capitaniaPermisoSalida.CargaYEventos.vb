' Loads a port-departure permit document from the control web service and shows it in the form,
' and fills ship fields from an arrival notice or voyage while the user is building one.
' obtenerDocumento fetches the document into gobjEJBDocumento, a form-wide field that the
' incidents button also reads, and copies the first permit and billing records into the controls.
' The letter button runs a catalog search, then consultaDocumentoCartaNoAdeudo, then cargaViaje,
' then cargaAvisoArribo, and the last step queries the voyage for dock and IMO. Load binds the
' controls and sets the shared gTipoDocumento. The My namespace exposes the resource manager,
' created on first use, and a synchronized default settings instance.
Imports MdlGeneralesEX
Imports MdlGeneralesEX.mdlGenerales
Imports MdlGeneralesEX.Mod_valmelix
Imports MdlGeneralesEX.WSEDIV2ControlEJB

Partial Public Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MdlGeneralesEX.MFB

    ''' <summary>
    ''' Gets its result in three steps: it builds a cipher value for the requested id, copies the
    ''' session's company and user ids into the shared credentials, then stores the service reply in
    ''' gobjEJBDocumento before reading every field from it. Any exception, from the service or from
    ''' an empty or null record array, is caught below. The controls filled before the failure keep
    ''' their new values, and the ones after it keep their old values.
    ''' </summary>
    Public Sub obtenerDocumento(ByVal nid As Integer)
        Dim Cifrado As New WSEDIV2ControlEJB.ClsCifrado()
        Try
            ' The cipher value is computed from a configured cipher setting and the same id that
            ' is sent as the first argument of DocumentoConsulta. The service therefore gets both
            ' the id and a value derived from it.
            Cifrado.PCifrado = Encriptado(PAR_ControlMensajes.CifradoDocumentoPlaneacion, nid)
            ' The credentials object is refreshed from the logged-in user before every query. A
            ' query always runs under the current session's company and user, not under values
            ' left from an earlier call.
            PAR_ClsValidaUsuario.nidempresa = PAR_ValidaUsuario.nidempresa
            PAR_ClsValidaUsuario.nidusuario = PAR_ValidaUsuario.nidusuario
            ' This replaces the form-wide document, so the incidents button and any later reads
            ' refer to this reply.
            gobjEJBDocumento = WS_WSEDIV2ControlEJB.DocumentoConsulta(nid, PAR_ClsValidaUsuario, Cifrado)
            txtCodigo.Text = gobjEJBDocumento.codigo_de_documento
            dtpFechaDeCreacion.Value = gobjEJBDocumento.fechacreacion

            txtEstado.Text = gobjEJBDocumento.descripcion_estado_documento
            ' The issuer name joins the given name and both surnames with single spaces. A Nothing
            ' part becomes an empty string under &, which leaves a doubled or trailing space
            ' rather than raising an error.
            txtEmisor.Text = gobjEJBDocumento.usuario_Solicitante.nombre & " " & gobjEJBDocumento.usuario_Solicitante.apellido_Paterno & " " & gobjEJBDocumento.usuario_Solicitante.apellido_Materno
            'DETALLE CONTROLES

            txtFechaSalida.Value = gobjEJBDocumento.fechacreacion
            ' Only element 0 of cappermisosalida is read for all detail controls. When this sets a
            ' value in txtVID, its ValueChanged handler makes the ship name read-only.
            txtVID.Text = gobjEJBDocumento.cappermisosalida(0).viajes.vid
            ' txtCarta shows the letter's code and txtNidCarta holds its document id.
            ' btnVerDocumento later opens the letter by that id.
            txtCarta.Text = gobjEJBDocumento.cappermisosalida(0).codigoCarta
            txtNidCarta.Text = gobjEJBDocumento.cappermisosalida(0).cartanoadeudo
            txtBuque.Text = gobjEJBDocumento.cappermisosalida(0).nombrebuque
            txtBandera.Text = gobjEJBDocumento.cappermisosalida(0).bandera
            txtMatricula.Text = gobjEJBDocumento.cappermisosalida(0).matricula
            txtCapitan.Text = gobjEJBDocumento.cappermisosalida(0).capitan
            txtTRB.Value = gobjEJBDocumento.cappermisosalida(0).toneladasbrutas
            txtTRN.Value = gobjEJBDocumento.cappermisosalida(0).toneladasnetas
            ' The port and dock combos are set by Text here from the stored names, whereas
            ' cargaAvisoArribo sets them by Value from ids.
            cmbPuertos.Text = gobjEJBDocumento.cappermisosalida(0).puertodestino
            txtNumTripulantes.Value = gobjEJBDocumento.cappermisosalida(0).numtripulantes
            dtpFechaZarpe.Value = gobjEJBDocumento.cappermisosalida(0).fechazarpe
            cmbMuelles.Text = gobjEJBDocumento.cappermisosalida(0).muelle
            txtNota.Text = gobjEJBDocumento.cappermisosalida(0).notadocumento
            txtPasajerosPuerto.Value = gobjEJBDocumento.cappermisosalida(0).pasajerostomadosenpuerto
            txtCargaPuerto.Value = gobjEJBDocumento.cappermisosalida(0).tontomadasenpuerto
            txtCaladoPopa.Value = gobjEJBDocumento.cappermisosalida(0).caladopopa
            txtCaladoProa.Value = gobjEJBDocumento.cappermisosalida(0).caladoproa
            txtCombustible.Value = gobjEJBDocumento.cappermisosalida(0).combustible
            txtDisel.Value = gobjEJBDocumento.cappermisosalida(0).disel
            txtFreshWater.Value = gobjEJBDocumento.cappermisosalida(0).freshwater
            txtEslora.Value = gobjEJBDocumento.cappermisosalida(0).eslora
            txtNombreFac.Text = gobjEJBDocumento.cappermisosalida(0).nombrefacturar
            txtDireccionFac.Text = gobjEJBDocumento.cappermisosalida(0).direccionfacturar
            txtRfc.Text = gobjEJBDocumento.cappermisosalida(0).rfc
            txtBandera.Value = gobjEJBDocumento.cappermisosalida(0).bandera
            ' The tug combo is selected by its stored id through Value, not by display text.
            cmbRemolcadores.Value = gobjEJBDocumento.cappermisosalida(0).nidremolcador
            txtCodigoSalida.Text = gobjEJBDocumento.cappermisosalida(0).codigoPermisoSalida
            ' Both totals are shown as stored in the document and are not recomputed from the port
            ' figures above.
            totalPasajeros.Text = gobjEJBDocumento.cappermisosalida(0).totalpasajeros
            totalCarga.Text = gobjEJBDocumento.cappermisosalida(0).totaltoneladascarga

            '/////////datos de facturacion//////////

            txtFac.Text = gobjEJBDocumento.captpermisoentrada(0).facturarNombre
            ' The billing section reads element 0 of a different array, captpermisoentrada, so it
            ' can fail independently of the permit details.
            txtRfcFacturacion.Text = gobjEJBDocumento.captpermisoentrada(0).rfc
            txtDomicilio.Text = gobjEJBDocumento.captpermisoentrada(0).domicilio
            txtColonia.Text = gobjEJBDocumento.captpermisoentrada(0).colonia
            txtCp.Text = gobjEJBDocumento.captpermisoentrada(0).cp
            txtTelefono.Text = gobjEJBDocumento.captpermisoentrada(0).telefono
            txtCiudad.Text = gobjEJBDocumento.captpermisoentrada(0).ciudad
            txtEdo.Text = gobjEJBDocumento.captpermisoentrada(0).estado
            txtref.Text = gobjEJBDocumento.captpermisoentrada(0).refNumerica
            txtRefAlfa.Text = gobjEJBDocumento.captpermisoentrada(0).refAlfanumerica
            txtImporte.Text = gobjEJBDocumento.captpermisoentrada(0).importe
            txtNombre.Text = gobjEJBDocumento.captpermisoentrada(0).nombre

            ' Attached files are added last, so an exception in any earlier assignment leaves the
            ' file list unchanged.
            UcArchivos1.agregarArchivos(gobjEJBDocumento.relacion_Archivos)

        Catch ex As Exception
            ' Only the exception message is shown. The form stays open with whatever was loaded up
            ' to the failure.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the document last stored by obtenerDocumento, so the incidents refer to that
    ''' document.
    ''' </summary>
    Private Sub BarraSuperior1_ApiIncidencias_Click() Handles BarraSuperior1.ApiIncidencias_Click
        mostrarIncidencias(gobjEJBDocumento)
    End Sub

    ''' <summary>
    ''' On close, the parent form reruns its query so its list reflects any change made here.
    ''' Nothing happens when no parent was set.
    ''' </summary>
    Private Sub capitaniaPermisoSalida_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not objParent Is Nothing Then
            objParent.ejecutarConsulta()
        End If
    End Sub
    ''' <summary>
    ''' The ship name is editable only while no voyage id is present. Once a voyage is linked, the
    ''' name comes from the notice or document and is locked.
    ''' </summary>
    Private Sub txtVID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVID.ValueChanged
        If txtVID.Text = "" Then
            txtBuque.ReadOnly = False
        Else
            txtBuque.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Controls are bound first, then the shared document type is set. Code that reads
    ''' gTipoDocumento after load sees PermisoSalida.
    ''' </summary>
    Private Sub capitaniaPermisoSalida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnlazarControles()

        gTipoDocumento = enumTipoDocumento.PermisoSalida
    End Sub

    Private Sub cmbBandera_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

    End Sub

    ''' <summary>
    ''' The chosen notice is taken from the dialog, and the dialog is disposed before loading
    ''' because only the returned object is used. A Nothing result leaves every field as it was but
    ''' still moves focus to the registration field.
    ''' </summary>
    Private Sub buscaPatente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buscaPatente.Click
        Dim dialog As New DialogoAvisosDeArribo()
        Dim arribo As ClsAvisoArribo = dialog.ShowDialog()
        dialog.Dispose()

        cargaAvisoArribo(arribo)
    End Sub

    ''' <summary>
    ''' Loads the dialog's data without showing it, looks up the notice for the given voyage, and
    ''' reuses cargaAvisoArribo to fill the form. cargaDataSets is called before the lookup.
    ''' </summary>
    Public Sub cargaViaje(ByVal nidViaje As Integer)
        Dim dialog As New DialogoAvisosDeArribo()
        dialog.cargaDataSets()
        Dim arribo As ClsAvisoArribo = dialog.viajeCartaNoAdeudo(nidViaje)
        cargaAvisoArribo(arribo)
    End Sub

    ''' <summary>
    ''' A single calado value fills both the bow and stern drafts. After copying the notice, the
    ''' method asks the service for the voyage and overwrites dock and IMO only when the voyage
    ''' supplies them. With a Nothing notice no field changes.
    ''' </summary>
    Public Sub cargaAvisoArribo(ByVal aviso As ClsAvisoArribo)
        If Not aviso Is Nothing Then
            txtVID.Text = aviso.nidviaje
            txtBandera.Text = aviso.bandera
            txtCaladoProa.Value = aviso.calado
            txtCaladoPopa.Value = aviso.calado
            txtTRB.Text = aviso.trb
            txtTRN.Text = aviso.trn
            txtEslora.Value = aviso.eslora
            dtpFechaZarpe.Value = aviso.fechaEtf
            txtBuque.Text = aviso.nombreBuque
            txtNombreFac.Text = aviso.facturar
            txtCaladoPopa.Value = aviso.calado
            txtCaladoProa.Value = aviso.calado
            cmbPuertos.Value = aviso.nidpuertoDestino
            Dim listaViajes() As Viajes
            ' nidviaje goes through ToString and Convert.ToInt32. A value that is not a whole
            ' number raises an exception, and this method does not catch it.
            listaViajes = WS_WSEDIV2ControlEJB.OperacionObtieneViaje(Convert.ToInt32(aviso.nidviaje.ToString()))
            If Not listaViajes Is Nothing Then
                ' Only the first voyage returned is used. A Nothing dock or IMO keeps whatever the
                ' control already held, for example a value loaded from a saved document.
                If Not listaViajes(0).muelle Is Nothing Then
                    cmbMuelles.Value = listaViajes(0).muelle
                End If
                If Not listaViajes(0).imo Is Nothing Then
                    txtMatricula.Text = listaViajes(0).imo
                End If


            End If

        End If


        ' Focus moves to the registration field in every case, including when no notice was given.
        txtMatricula.Focus()
    End Sub


    ''' <summary>
    ''' Each Enter and MouseClick handler that calls SelectAll selects the whole value, so typing
    ''' replaces the number instead of inserting digits into it.
    ''' </summary>
    Private Sub txtTRB_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTRB.Enter
        txtTRB.SelectAll()
    End Sub

    Private Sub txtTRN_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTRN.Enter
        txtTRN.SelectAll()
    End Sub

    Private Sub txtNumTripulantes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumTripulantes.Enter
        txtNumTripulantes.SelectAll()
    End Sub

    Private Sub txtPasajerosPuerto_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasajerosPuerto.Enter
        txtPasajerosPuerto.SelectAll()

    End Sub

    Private Sub txtCargaPuerto_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCargaPuerto.SelectAll()

    End Sub

    Private Sub txtCaladoProa_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCaladoProa.SelectAll()
    End Sub

    Private Sub txtCaladoPopa_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCaladoPopa.SelectAll()
    End Sub

    Private Sub txtEslora_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEslora.Enter
        txtEslora.SelectAll()
    End Sub

    Private Sub txtCombustible_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCombustible.Enter
        txtCombustible.SelectAll()
    End Sub
    Private Sub txtFreshWater_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFreshWater.Enter
        txtFreshWater.SelectAll()
    End Sub

    Private Sub txtDisel_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisel.Enter
        txtDisel.SelectAll()
    End Sub
    '////////////////////////////////////////////////////////////////////////////////

    Private Sub txtTRB_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTRB.MouseClick
        txtTRB.SelectAll()

    End Sub

    Private Sub txtTRN_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTRN.MouseClick
        txtTRN.SelectAll()
    End Sub

    Private Sub txtNumTripulantes_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNumTripulantes.MouseClick
        txtNumTripulantes.SelectAll()
    End Sub

    Private Sub txtPasajerosPuerto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPasajerosPuerto.MouseClick
        txtPasajerosPuerto.SelectAll()
    End Sub

    Private Sub txtCargaPuerto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCargaPuerto.SelectAll()
    End Sub

    Private Sub txtCaladoProa_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtCaladoProa.SelectAll()
    End Sub

    Private Sub txtCaladoPopa_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtCaladoPopa.SelectAll()
    End Sub
    Private Sub txtEslora_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEslora.MouseClick
        txtEslora.SelectAll()
    End Sub

    Private Sub txtCombustible_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCombustible.MouseClick
        txtCombustible.SelectAll()
    End Sub

    Private Sub txtFreshWater_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFreshWater.MouseClick
        txtFreshWater.SelectAll()
    End Sub

    Private Sub txtDisel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDisel.MouseClick
        txtDisel.SelectAll()
    End Sub

    Private Sub txtPasajerosPuerto_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPasajerosPuerto.KeyUp

    End Sub

    Private Sub txtNumTripulantes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumTripulantes.KeyUp

    End Sub

    Private Sub txtCargaPuerto_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        totalCarga.Text = txtCargaPuerto.Value
    End Sub

    Private Sub grpDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtCargaPuerto_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCargaPuerto.Enter
        txtCargaPuerto.SelectAll()
    End Sub

    Private Sub txtCargaPuerto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCargaPuerto.MouseClick
        txtCargaPuerto.SelectAll()
    End Sub

    Private Sub totalPasajeros_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles totalPasajeros.MouseClick
        totalPasajeros.SelectAll()
    End Sub

    Private Sub totalCarga_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles totalCarga.MouseClick
        totalCarga.SelectAll()
    End Sub

    Private Sub totalPasajeros_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalPasajeros.Enter
        totalPasajeros.SelectAll()
    End Sub

    Private Sub totalCarga_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalCarga.Enter
        totalCarga.SelectAll()
    End Sub

    ''' <summary>
    ''' Searches the catalog for letters offered for departure permits, fetches the chosen letter to
    ''' learn its voyage, and loads that voyage's ship data through cargaViaje. Item 1 of the result
    ''' is the letter's document id and item 2 is its code.
    ''' </summary>
    Private Sub btnCarta_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarta.Click
        Dim listaMostrar As Collection
        Dim detalleCartaNoAdeudo As WSEDIV2ControlEJB.ClsCaptCartanoAdeudo
        Dim documentCarta As New WSEDIV2ControlEJB.Documento
        listaMostrar = busquedaEnCatalogo("mostrarCartaNoAdeudo", "WS", "29", "paraPermisoSalida", "DS_EDICONTROL", "B", "", Nothing, True, Nothing)

        If Not listaMostrar Is Nothing Then
            If listaMostrar.Count > 0 Then
                ' listaMostrar is a VB Collection, so its indexes start at 1. For example, item 1
                ' holds the id and item 2 the code.
                documentCarta.nid = Convert.ToInt32(listaMostrar(1)) ' OBTIENE EL NID DEL DOCUMENTO
                detalleCartaNoAdeudo = WS_WSEDIV2ControlEJB.consultaDocumentoCartaNoAdeudo(documentCarta)
                txtNidCarta.Text = listaMostrar(1)
                txtCarta.Text = listaMostrar(2)
                ' The voyage comes from the fetched letter detail, not from the search row. Ship
                ' data therefore matches the letter on the server.
                cargaViaje(detalleCartaNoAdeudo.nidviaje)
            Else
                ' The message appears only for an empty collection. A Nothing result from the
                ' search exits without any message.
                MsgBox("No existen Documentos de Entrada")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the linked letter as a child of the main window, using the id in txtNidCarta and no
    ''' preset action. It does nothing while no letter code is shown.
    ''' </summary>
    Private Sub btnVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDocumento.Click
        If txtCarta.Text.Trim.Length > 0 Then
            Dim cartaNoAdeudo As New CapitaniaCartaNoAdeudo.documentoCapitaniaNoAdeudo()
            cartaNoAdeudo.MdiParent = mdlGenerales.FPrincipal
            cartaNoAdeudo.Init(mdlGenerales.enumEstadoDeDocumento.IngresoAlSistema, 29, mdlGenerales.enumRolesUsuario.Capitan, txtNidCarta.Text, Nothing, enumAccionesDeDocumento.Ninguna)
            cartaNoAdeudo.Show()
            ' TopMost is set after Show so the letter stays above the other windows.
            cartaNoAdeudo.TopMost = True
        End If
    End Sub

    Private Sub txtCaladoPopa_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCaladoPopa.SelectAll()
    End Sub

    Private Sub txtCaladoProa_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtCaladoProa.SelectAll()
    End Sub

    Private Sub txtRfc_BeforeExitEditMode(ByVal sender As System.Object, ByVal e As Infragistics.Win.BeforeExitEditModeEventArgs) Handles txtRfc.BeforeExitEditMode

    End Sub

    Private Sub txtCaladoProa_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCaladoProa.Enter
        txtCaladoProa.SelectAll()
    End Sub

    Private Sub txtCaladoPopa_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCaladoPopa.Enter
        txtCaladoPopa.SelectAll()
    End Sub

    Private Sub txtCaladoProa_MouseClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCaladoProa.MouseClick
        txtCaladoProa.SelectAll()
    End Sub

    Private Sub txtCaladoPopa_MouseClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCaladoPopa.MouseClick
        txtCaladoPopa.SelectAll()
    End Sub

    Private Sub UltraLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel2.Click

    End Sub

End Class

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        ''' <summary>
        ''' Cached manager, created on first access to ResourceManager and reused afterwards.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' While this is Nothing, lookups use the current thread's UI culture.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built once from the CapitaniaPermisoSalida.Resources base name in
                ' this assembly. Every later call returns the same instance.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CapitaniaPermisoSalida.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Buscar32() As System.Drawing.Bitmap
            Get
                ' Each read looks the image up again through the cached manager, using the Culture
                ' setting. A missing entry comes back as Nothing instead of raising an error.
                Dim obj As Object = ResourceManager.GetObject("Buscar32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace

Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The single default instance is wrapped by ApplicationSettingsBase.Synchronized, so every
        ''' access through Default goes through that synchronized wrapper.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace

Namespace My

    ''' <summary>
    ''' My.Settings returns the same shared default instance, so settings read through it and
    ''' through MySettings.Default are one object.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.CapitaniaPermisoSalida.My.MySettings
            Get
                Return Global.CapitaniaPermisoSalida.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
