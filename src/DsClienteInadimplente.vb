Partial Class DsClienteInadimplente
End Class
