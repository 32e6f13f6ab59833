Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a document service on a fresh data folder, the form opened by the start as
''' a user opens it, the modal windows answered (message boxes closed and their texts recorded, the
''' catalogue search accepted or cancelled) and every window closed afterwards.
''' </summary>
Public MustInherit Class PruebaDeForma
    Implements IDisposable

    Protected ReadOnly Mensajes As New List(Of String)
    Protected ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "permiso-salida-" & Guid.NewGuid().ToString("N"))
    Protected AceptaCatalogo As Boolean = True
    Private ReadOnly reloj As New Timer With {.Interval = 40}

    Protected Sub New()
        WS_WSEDIV2ControlEJB = New WSEDIV2ControlEJBService(Carpeta)
        AddHandler reloj.Tick, AddressOf atiendeVentanas
        reloj.Start()
    End Sub

    Private Sub atiendeVentanas(ByVal sender As Object, ByVal e As EventArgs)
        For Each wVentana As Form In Application.OpenForms.Cast(Of Form).ToArray()
            Dim wTexto As FieldInfo = wVentana.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If wTexto IsNot Nothing Then
                Mensajes.Add(CStr(wTexto.GetValue(wVentana)))
                wVentana.Close()
            ElseIf wVentana.Modal AndAlso wVentana.Text = "Búsqueda en catálogo" Then
                If AceptaCatalogo Then wVentana.AcceptButton.PerformClick() Else wVentana.CancelButton.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Opens the form as the start does and lets it settle.</summary>
    Protected Function Abre(ByVal usuario As String, Optional ByVal nid As String = Nothing, Optional ByVal accion As String = "Ver") As capitaniaPermisoSalida
        Dim wForma As capitaniaPermisoSalida = PermisoSalida.Inicio.Abre(usuario, nid, accion)
        Application.DoEvents()
        Return wForma
    End Function

    ''' <summary>Fills a new permit as the agent does: the no-debt letter, then every field and one file.</summary>
    Protected Sub Llena(ByVal forma As capitaniaPermisoSalida)
        With forma
            .btnCarta.PerformClick()
            .txtCapitan.Text = "ERNESTO RAMIREZ SOTO"
            .txtNumTripulantes.Text = "22"
            .txtFreshWater.Text = "120.5"
            .txtDisel.Text = "85"
            .txtCombustible.Text = "640"
            .txtPasajerosPuerto.Text = "0"
            .txtCargaPuerto.Text = "1500"
            .totalPasajeros.Text = "3"
            .totalCarga.Text = "42000"
            .cmbRemolcadores.Text = "SERVICIOS PORTUARIOS DEL PACIFICO, S.A. DE C.V."
            .txtDireccionFac.Text = "AV. TENIENTE AZUETA 9"
            .txtRfc.Text = "MSC030101AB1"
            .txtNota.Text = "ZARPE CON PRACTICO"
            .txtFac.Text = "MSC MEXICO SA DE CV"
            .txtRfcFacturacion.Text = "MME9503015K2"
            .txtDomicilio.Text = "AV. JUAREZ 100"
            .txtColonia.Text = "CENTRO"
            .txtCp.Text = "28200"
            .txtTelefono.Text = "3143311400"
            .txtCiudad.Text = "MANZANILLO"
            .txtEdo.Text = "COLIMA"
        End With
        Dim wArchivo As String = Path.Combine(Carpeta, "manifiesto.pdf")
        File.WriteAllText(wArchivo, "%PDF manifiesto")
        forma.UcArchivos1.agregarRutas(wArchivo)
    End Sub

    ''' <summary>A permit created by the agent, in elaboration; its nid.</summary>
    Protected Function PermisoCreado() As String
        Dim wForma As capitaniaPermisoSalida = Abre("1")
        Llena(wForma)
        wForma.BarraSuperior1.tlbarBtnGrabar.PerformClick()
        Dim wNid As String = wForma.gobjEJBDocumento.nid
        Cierra()
        Return wNid
    End Function

    ''' <summary>What the authority user types: the departure code and the payment reference.</summary>
    Protected Sub DaCodigoYReferencia(ByVal forma As capitaniaPermisoSalida)
        forma.txtCodigoSalida.Text = "PS-ZLO-2026-0451"
        forma.txtref.Text = "4410027781"
    End Sub

    ''' <summary>Has the authority user approve the permit, after giving its departure code and reference.</summary>
    Protected Sub Aprueba(ByVal nid As String)
        Dim wForma As capitaniaPermisoSalida = Abre("3", nid)
        DaCodigoYReferencia(wForma)
        wForma.BarraSuperior1.tlbarBtnAprobar.PerformClick()
        Cierra()
    End Sub

    ''' <summary>A permit approved by the authority user; its nid.</summary>
    Protected Function PermisoAprobado() As String
        Dim wNid As String = PermisoCreado()
        Aprueba(wNid)
        Return wNid
    End Function

    ''' <summary>The windows of a type that are open.</summary>
    Protected Function Ventanas(Of T As Form)() As T()
        Return Application.OpenForms.OfType(Of T).ToArray()
    End Function

    ''' <summary>Closes every window and forgets the messages shown so far.</summary>
    Protected Sub Cierra()
        For Each wVentana As Form In Application.OpenForms.Cast(Of Form).ToArray()
            wVentana.Close()
        Next
        Application.DoEvents()
        Mensajes.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cierra()
        reloj.Dispose()
        If Directory.Exists(Carpeta) Then Directory.Delete(Carpeta, True)
    End Sub

End Class
