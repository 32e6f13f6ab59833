''' <summary>
''' The arrival-notice search: shows the notices of the document service (vessel, voyage, flag, ETF
''' date) and gives back the one chosen.
''' </summary>
Public Class DialogoAvisosDeArribo
    Inherits System.Windows.Forms.Form

    Private avisos As ClsAvisoArribo() = {}
    Private ReadOnly lstAvisos As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False}

    Public Sub New()
        Text = "Avisos de Arribo"
        Size = New Size(560, 320)
        For Each wColumna As String In {"Buque", "Viaje", "Bandera", "Fecha ETF"}
            lstAvisos.Columns.Add(wColumna, 130)
        Next
        Dim btnAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Dim btnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
        Controls.AddRange({lstAvisos, btnAceptar, btnCancelar})
        AcceptButton = btnAceptar
        CancelButton = btnCancelar
    End Sub

    ''' <summary>Loads the arrival notices from the document service.</summary>
    Public Sub cargaDataSets()
        avisos = Mod_mediport.WS_WSEDIV2ControlEJB.AvisosDeArribo()
        lstAvisos.Items.Clear()
        For Each wAviso As ClsAvisoArribo In avisos
            lstAvisos.Items.Add(New ListViewItem({wAviso.nombreBuque, CStr(wAviso.nidviaje), wAviso.bandera, wAviso.fechaEtf}))
        Next
    End Sub

    ''' <summary>Shows the notices; the one chosen, or Nothing when cancelled.</summary>
    Public Shadows Function ShowDialog() As ClsAvisoArribo
        cargaDataSets()
        If MyBase.ShowDialog() <> DialogResult.OK OrElse lstAvisos.SelectedIndices.Count = 0 Then Return Nothing
        Return avisos(lstAvisos.SelectedIndices(0))
    End Function

    ''' <summary>The loaded notice of the voyage, or Nothing.</summary>
    Public Function viajeCartaNoAdeudo(ByVal nidViaje As Integer) As ClsAvisoArribo
        Return Array.Find(avisos, Function(a) a.nidviaje = nidViaje)
    End Function

End Class
