' Stand-in for the maker's shared library (MdlGeneralesEX): the session's globals, the cipher and the
' message controls.
Namespace MdlGeneralesEX

    Public Module Mod_mediport
        ''' <summary>The signed-in user: nidempresa ("10" is the harbour authority), nidusuario, NUsuario, roles.</summary>
        Public PAR_ValidaUsuario As New ClsUsuario
        Public PAR_ClsValidaUsuario As New ClsValidaUsuario
        Public WS_WSEDIV2ControlEJB As New WSEDIV2ControlEJBService
        Public PAR_ControlMensajes As New clControlMensajes
        Public PAR_DIRECTORIOROOT As String = ""

        ''' <summary>The signed-in user as the document service takes it.</summary>
        Friend Function usuarioActual() As ClsValidaUsuario
            Return New ClsValidaUsuario With {.nidempresa = PAR_ValidaUsuario.nidempresa, .nidusuario = PAR_ValidaUsuario.nidusuario}
        End Function
    End Module

    ''' <summary>AES under a key derived from the text key; the cipher text is Base64 of the IV and the data.</summary>
    Public Module Mod_Valmelix
        Public Function Encriptado(ByVal llave As String, ByVal texto As String) As String
            Using wAes As Aes = aesDeLlave(llave)
                wAes.GenerateIV()
                Dim wDatos As Byte() = System.Text.Encoding.UTF8.GetBytes(texto)
                Return Convert.ToBase64String(wAes.IV.Concat(wAes.CreateEncryptor().TransformFinalBlock(wDatos, 0, wDatos.Length)).ToArray())
            End Using
        End Function

        Friend Function Desencriptado(ByVal llave As String, ByVal cifrado As String) As String
            Dim wDatos As Byte() = Convert.FromBase64String(cifrado)
            Using wAes As Aes = aesDeLlave(llave)
                wAes.IV = wDatos.Take(16).ToArray()
                Return System.Text.Encoding.UTF8.GetString(wAes.CreateDecryptor().TransformFinalBlock(wDatos, 16, wDatos.Length - 16))
            End Using
        End Function

        Private Function aesDeLlave(ByVal llave As String) As Aes
            Dim wAes As Aes = Aes.Create()
            Using wSha As SHA256 = SHA256.Create()
                wAes.Key = wSha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(llave))
            End Using
            Return wAes
        End Function
    End Module

    Public Class clControlMensajes
        Public RespuestaCorrecta As String
        Public CifradoDocumento As String
        Public CifradoDocumentoPlaneacion As String

        ''' <summary>The current message controls, from the document service.</summary>
        Public Function ActualizaControlMensajes() As clControlMensajes
            Return WS_WSEDIV2ControlEJB.ControlMensajes()
        End Function
    End Class

End Namespace
