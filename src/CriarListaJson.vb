' Declares a module whose private function creates an empty list of Pedido.
Imports Newtonsoft.Json

Module CriarListaJson

    Private Function CriarListaDePedidos() As List(Of Pedido)
        Dim ListaDePedidos As New List(Of Pedido)
    End Function

End Module


Class Pedido
End Class
