''' <summary>The departure permit, filled by imprimirDocumento.</summary>
Public Class CrPermisoSalida
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New("Permiso de Salida")
    End Sub
End Class

''' <summary>The approval letter of the departure permit, filled by imprimiCartaAprobacion.</summary>
Public Class permisoAprobado
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        MyBase.New("Carta de Aprobación del Permiso de Salida")
    End Sub
End Class
