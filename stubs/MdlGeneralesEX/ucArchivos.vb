' Stand-in for the maker's shared library (MdlGeneralesEX): the file list of a document form. It holds
' the paths of the files the user adds and the names of the files the document already stores.
Namespace MdlGeneralesEX

    Public Class ucArchivos
        Inherits UserControl

        Private ReadOnly lista As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        Private ReadOnly btnAgregar As New Button With {.Text = "Agregar archivos...", .Dock = DockStyle.Bottom}

        Public Sub New()
            lista.Columns.Add("Archivo", 420)
            lista.Columns.Add("Estado", 150)
            Controls.Add(lista)
            Controls.Add(btnAgregar)
            AddHandler btnAgregar.Click, AddressOf btnAgregar_Click
        End Sub

        Public Function Cuantos() As Integer
            Return lista.Items.Count
        End Function

        ''' <summary>The path of an added file, the name of a stored one.</summary>
        Public Function Descripcion(ByVal indice As Integer) As String
            Return lista.Items(indice).Text
        End Function

        ''' <summary>Shows the files a loaded document stores (none: Nothing) in place of the list.</summary>
        Public Sub agregarArchivos(ByVal relacion As ClsRelacionArchivo())
            lista.Items.Clear()
            btnAgregar.Visible = True
            For Each wArchivo As ClsRelacionArchivo In If(relacion, {})
                lista.Items.Add(wArchivo.nombre).SubItems.Add("Almacenado " & wArchivo.fcreacion)
            Next
        End Sub

        ''' <summary>Adds local files to store with the document.</summary>
        Public Sub agregarRutas(ByVal ParamArray rutas() As String)
            For Each wRuta As String In rutas
                lista.Items.Add(wRuta).SubItems.Add("Por almacenar")
            Next
        End Sub

        ''' <summary>Leaves the list to be seen only.</summary>
        Public Sub paraVisualizar()
            btnAgregar.Visible = False
        End Sub

        Private Sub btnAgregar_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using wDialogo As New OpenFileDialog With {.Multiselect = True}
                If wDialogo.ShowDialog() = DialogResult.OK Then agregarRutas(wDialogo.FileNames)
            End Using
        End Sub

    End Class

End Namespace
