' Stand-in for the maker's shared library (MdlGeneralesEX): the document form's interface, the
' enumerations and the general routines the document forms call.

Namespace MdlGeneralesEX

    ''' <summary>What every document form implements.</summary>
    Public Interface MFB
        Sub habilitarDeshabilitarCaptura()
        Function ValidaCampos() As Integer
        Function actualizacionDeDocumento() As Boolean
        Sub EnlazarControles()
    End Interface

    Public Module mdlGenerales

        Public Enum enumEstadoDeDocumento
            Ninguno = 0
            estadoEnElaboracion = 1
            estadoEnviadoPorCorreccion = 2
            estadoAprobado = 3
            estadoAutorizadoPorAduana = 4
            estadoPreautorizadoPorAduana = 5
            estadoAutorizadoPorCapitania = 6
            estadoPreautorizadoPorCapitania = 7
            estadoEsperadoEnAduana = 8
            AprobadoPorAuxiliar = 9
            IngresoAlSistema = 10
            estadoNuevo = 100
        End Enum

        Public Enum enumTipoDocumento
            permisoSalida = 31
        End Enum

        Public Enum enumRolesUsuario
            Capturista
            Capitan
        End Enum

        Public Enum enumAccionesDeDocumento
            Ninguna = 0
            Aprobar
            Autoasignar
            Copiar
            Guardar
            Imprimir
            Incidencia
            Nuevo
            Rechazar
            Ver
        End Enum

        ''' <summary>The MDI main window of the host, or Nothing.</summary>
        Public FPrincipal As Form

        ''' <summary>Empties every editor: text "", numbers DBNull, dates now, combos nothing chosen, the file list.</summary>
        Public Sub limpiarControles(ByVal forma As Control)
            For Each wControl As Control In controlesDeCaptura(forma)
                If TypeOf wControl Is UltraNumericEditor Then
                    CType(wControl, UltraNumericEditor).Value = DBNull.Value
                ElseIf TypeOf wControl Is UltraDateTimeEditor Then
                    CType(wControl, UltraDateTimeEditor).Value = Now
                ElseIf TypeOf wControl Is UltraCombo Then
                    CType(wControl, UltraCombo).Value = Nothing
                ElseIf TypeOf wControl Is UltraTextEditor Then
                    CType(wControl, UltraTextEditor).Value = ""
                ElseIf TypeOf wControl Is ucArchivos Then
                    CType(wControl, ucArchivos).agregarArchivos(Nothing)
                End If
            Next
        End Sub

        ''' <summary>Enables or disables every input control of the form and its containers.</summary>
        Public Sub habilitaDeshabilitaControles(ByVal forma As Control, ByVal blnHabilitar As Boolean)
            For Each wControl As Control In controlesDeCaptura(forma)
                wControl.Enabled = blnHabilitar
            Next
        End Sub

        ''' <summary>RespuestaCorrecta when the signed-in user holds the role, another text otherwise.</summary>
        Public Function tieneElRolUsuario(ByVal rol As enumRolesUsuario) As String
            Return If(PAR_ValidaUsuario.roles.Contains(rol.ToString()), PAR_ControlMensajes.RespuestaCorrecta, "SIN ROL " & rol.ToString())
        End Function

        ''' <summary>Clears the mark of every control: the form's provider holds them all.</summary>
        Public Sub limpiarMensajeroDeError(ByVal forma As Control, ByVal proveedor As ErrorProvider)
            proveedor.Clear()
        End Sub

        ''' <summary>
        ''' Runs a catalogue query of the document service and lets the user choose one of its rows: the
        ''' row as a 1-based Collection, an empty Collection when no row matches, Nothing when cancelled.
        ''' </summary>
        Public Function busquedaEnCatalogo(ByVal pConsulta As String, ByVal pOrigen As String, ByVal pTipo As String, ByVal pFiltro As String,
                                           ByVal pDataSet As String, ByVal pModo As String, ByVal pExtra As String, ByVal pParametros As Object,
                                           ByVal pblnMostrar As Boolean, ByVal pForma As Object) As Collection
            Dim wTabla As DataTable = WS_WSEDIV2ControlEJB.ConsultaCatalogo(pConsulta, pTipo, pFiltro)
            Dim wResultado As New Collection
            If wTabla.Rows.Count = 0 Then Return wResultado
            Using wVentana As Form = ventanaDeLista("Búsqueda en catálogo", wTabla)
                Dim wLista As ListView = CType(wVentana.Controls(0), ListView)
                wLista.Items(0).Selected = True
                Dim wAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                Dim wCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
                AddHandler wLista.DoubleClick, Sub() wVentana.DialogResult = DialogResult.OK
                wVentana.Controls.AddRange({wAceptar, wCancelar})
                wVentana.AcceptButton = wAceptar
                wVentana.CancelButton = wCancelar
                If wVentana.ShowDialog() <> DialogResult.OK OrElse wLista.SelectedItems.Count = 0 Then Return Nothing
                For Each wCelda As ListViewItem.ListViewSubItem In wLista.SelectedItems(0).SubItems
                    wResultado.Add(wCelda.Text)
                Next
            End Using
            Return wResultado
        End Function

        ''' <summary>A window listing the rows of a table.</summary>
        Friend Function ventanaDeLista(ByVal titulo As String, ByVal tabla As DataTable) As Form
            Dim wVentana As New Form With {.Text = titulo, .Size = New Size(720, 320), .StartPosition = FormStartPosition.CenterScreen}
            Dim wLista As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
            For Each wColumna As DataColumn In tabla.Columns
                wLista.Columns.Add(wColumna.ColumnName, 170)
            Next
            For Each wFila As DataRow In tabla.Rows
                wLista.Items.Add(New ListViewItem(Array.ConvertAll(wFila.ItemArray, Function(v) CStr(v))))
            Next
            wVentana.Controls.Add(wLista)
            Return wVentana
        End Function

        Friend Function descripcionEstado(ByVal estado As enumEstadoDeDocumento) As String
            Select Case estado
                Case enumEstadoDeDocumento.estadoEnElaboracion
                    Return "En Elaboración"
                Case enumEstadoDeDocumento.AprobadoPorAuxiliar
                    Return "Rechazado"
                Case Else
                    Return estado.ToString().Replace("estado", "")
            End Select
        End Function

        ''' <summary>The input controls of a form and its containers, the toolbar aside.</summary>
        Private Function controlesDeCaptura(ByVal contenedor As Control) As List(Of Control)
            Dim wControles As New List(Of Control)
            For Each wControl As Control In contenedor.Controls
                If TypeOf wControl Is UltraTextEditor OrElse TypeOf wControl Is UltraNumericEditor OrElse TypeOf wControl Is UltraDateTimeEditor OrElse
                   TypeOf wControl Is UltraCombo OrElse TypeOf wControl Is UltraButton OrElse TypeOf wControl Is ucArchivos Then
                    wControles.Add(wControl)
                ElseIf Not TypeOf wControl Is BarraSuperior Then
                    wControles.AddRange(controlesDeCaptura(wControl))
                End If
            Next
            Return wControles
        End Function

    End Module

End Namespace
