''' <summary>
''' Plain data shapes for a company record looked up by CNPJ, with RootObject at the top. RootObject
''' holds lists of activities and partners, plus Extra and Billing objects. The properties use
''' lowercase and underscore names such as data_situacao, so any name-based mapping needs source
''' keys spelled exactly the same. ConsultaEmpresaOnline and Extra declare no members.
''' </summary>
Public Class ConsultaEmpresaOnline
End Class

Public Class AtividadePrincipal
    ''' <summary>
    ''' Each activity is a pair of strings, a description and a code, and is shared in shape with
    ''' AtividadesSecundaria.
    ''' </summary>
    Public Property text As String
    Public Property code As String
End Class

Public Class AtividadesSecundaria
    Public Property text As String
    Public Property code As String
End Class

Public Class Qsa
    Public Property qual As String
    Public Property nome As String
End Class

Public Class Extra
End Class

Public Class Billing
    ''' <summary>
    ''' These are two independent flags, and both default to False when not set.
    ''' </summary>
    Public Property free As Boolean
    Public Property database As Boolean
End Class

Public Class RootObject
    ''' <summary>
    ''' The list properties stay Nothing until they are assigned, so callers must check them before
    ''' iterating.
    ''' </summary>
    Public Property atividade_principal As List(Of AtividadePrincipal)
    Public Property data_situacao As String
    Public Property nome As String
    Public Property uf As String
    Public Property telefone As String
    Public Property email As String
    Public Property atividades_secundarias As List(Of AtividadesSecundaria)
    Public Property qsa As List(Of Qsa)
    Public Property situacao As String
    Public Property bairro As String
    Public Property logradouro As String
    Public Property numero As String
    Public Property cep As String
    Public Property municipio As String
    Public Property porte As String
    Public Property abertura As String
    Public Property natureza_juridica As String
    Public Property fantasia As String
    Public Property cnpj As String
    ''' <summary>
    ''' Only this date is typed as DateTime. data_situacao, abertura and data_situacao_especial stay
    ''' as unparsed strings.
    ''' </summary>
    Public Property ultima_atualizacao As DateTime
    Public Property status As String
    Public Property tipo As String
    Public Property complemento As String
    Public Property efr As String
    Public Property motivo_situacao As String
    Public Property situacao_especial As String
    Public Property data_situacao_especial As String
    Public Property capital_social As String
    Public Property extra As Extra
    Public Property billing As Billing
End Class
