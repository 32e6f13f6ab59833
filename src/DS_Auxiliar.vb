''' <summary>
''' The form's catalogues: ports, docks and tug companies, with the columns the combos' grid bands
''' name. EnlazarControles fills each table with ReadXml from the files under catalogos.
''' </summary>
Public Class DS_Auxiliar
    Inherits System.Data.DataSet

    Public ReadOnly Property PUERTOS As DataTable = tabla("PUERTOS", "PUERTO", "NOM_PUERTO", "PAIS", "PUERTOM3")
    Public ReadOnly Property MUELLES As DataTable = tabla("MUELLES", "MUELLE", "NOMBRE", "LONGITUD", "PROFUNDIDAD", "AREA", "EXCENTOATRAQUE",
                                                         "EXCENTOCABOTAJE", "EXCENTOPUERTO", "EXCENTODESC", "OBS", "MUELLEREF", "STATUS",
                                                         "TIPOMUELLE", "COORD", "INDICEMUELLE", "CBAJA")
    Public ReadOnly Property EMP_REMOLCADORES As DataTable = tabla("EMP_REMOLCADORES", "NID", "NOMBRE", "RECINTO")

    Private Function tabla(ByVal nombre As String, ByVal ParamArray columnas() As String) As DataTable
        Dim wTabla As DataTable = Tables.Add(nombre)
        For Each wColumna As String In columnas
            wTabla.Columns.Add(wColumna)
        Next
        Return wTabla
    End Function

End Class
