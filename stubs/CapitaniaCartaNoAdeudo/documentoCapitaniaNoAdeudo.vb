' Stand-in for the no-debt letter's document form, a module of the port's document system that is not
' in this repository: it shows, read-only, the letter's code, state, voyage and vessel.
Namespace CapitaniaCartaNoAdeudo

    Public Class documentoCapitaniaNoAdeudo
        Inherits Form

        Private ReadOnly campos As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(12)}

        Public Sub New()
            Text = "Carta de No Adeudo"
            Size = New Size(460, 220)
            Controls.Add(campos)
        End Sub

        ''' <summary>Loads the letter from the document service and shows it.</summary>
        Public Sub Init(ByVal estado As mdlGenerales.enumEstadoDeDocumento, ByVal tipo As Integer, ByVal rol As mdlGenerales.enumRolesUsuario,
                        ByVal nid As Integer, ByVal parent As Object, ByVal accion As mdlGenerales.enumAccionesDeDocumento)
            Dim wUsuario As New ClsValidaUsuario With {.nidempresa = PAR_ValidaUsuario.nidempresa, .nidusuario = PAR_ValidaUsuario.nidusuario}
            Dim wCifrado As New ClsCifrado With {.PCifrado = Mod_Valmelix.Encriptado(PAR_ControlMensajes.CifradoDocumentoPlaneacion, nid)}
            Dim wCarta As ClsDocumento = WS_WSEDIV2ControlEJB.DocumentoConsulta(nid, wUsuario, wCifrado)
            Dim wNidViaje As Integer = WS_WSEDIV2ControlEJB.consultaDocumentoCartaNoAdeudo(New Documento With {.nid = nid}).nidviaje
            Dim wAviso As ClsAvisoArribo = Array.Find(WS_WSEDIV2ControlEJB.AvisosDeArribo(), Function(a) a.nidviaje = wNidViaje)
            muestra("Código", wCarta.codigo_de_documento)
            muestra("Estado", wCarta.descripcion_estado_documento)
            muestra("Viaje", CStr(wNidViaje))
            muestra("Buque", If(wAviso Is Nothing, "", wAviso.nombreBuque))
        End Sub

        Private Sub muestra(ByVal etiqueta As String, ByVal valor As String)
            campos.Controls.Add(New Label With {.Text = etiqueta, .AutoSize = True})
            campos.Controls.Add(New TextBox With {.Name = "txt" & etiqueta, .Text = valor, .ReadOnly = True, .Width = 300})
        End Sub

    End Class

End Namespace
