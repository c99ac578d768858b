-- ObnoLio database schema (T-SQL, SQL Server): every table and column the program uses, in SELECT * order.
CREATE TABLE [dbo].[0ControleVersao] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Sistema] nvarchar(max) NULL,
    [versao] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbAgenda] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [data] datetime NULL,
    [tarefa] nvarchar(max) NULL,
    [hora] nvarchar(max) NULL,
    [historico] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbBanco] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NumeroBanco] nvarchar(max) NULL,
    [Banco] nvarchar(max) NULL,
    [Conta] nvarchar(max) NULL,
    [Agencia] nvarchar(max) NULL,
    [CNPJ] nvarchar(max) NULL,
    [RazaoSocial] nvarchar(max) NULL,
    [boleto] bit NULL,
    [IdAdmin] int NULL,
    [DigAg] nvarchar(max) NULL DEFAULT N'0',
    [DigCC] nvarchar(max) NULL DEFAULT N'',
    [Carteira] nvarchar(max) NULL DEFAULT N''
)
CREATE TABLE [dbo].[TbBoletoFundoPromocao] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] nvarchar(max) NULL,
    [Loja] nvarchar(max) NULL,
    [CPFsacado] nvarchar(max) NULL,
    [Sacado] nvarchar(max) NULL,
    [Endereco] nvarchar(max) NULL,
    [Bairro] nvarchar(max) NULL,
    [Cidade] nvarchar(max) NULL,
    [CEP] nvarchar(max) NULL,
    [UF] nvarchar(max) NULL,
    [NossoNumero] nvarchar(max) NULL,
    [NumeroDocumento] nvarchar(max) NULL,
    [Valor] nvarchar(max) NULL,
    [Status] nvarchar(max) NULL,
    [Data] datetime NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbBoletoLuz] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] nvarchar(max) NULL,
    [Loja] nvarchar(max) NULL,
    [CPFsacado] nvarchar(max) NULL,
    [Sacado] nvarchar(max) NULL,
    [Endereco] nvarchar(max) NULL,
    [Bairro] nvarchar(max) NULL,
    [Cidade] nvarchar(max) NULL,
    [CEP] nvarchar(max) NULL,
    [UF] nvarchar(max) NULL,
    [NossoNumero] nvarchar(max) NULL,
    [NumeroDocumento] nvarchar(max) NULL,
    [Valor] nvarchar(max) NULL,
    [Status] nvarchar(max) NULL,
    [Data] datetime NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbCaixa] (
    [idNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] datetime NULL,
    [TipoPagamento] nvarchar(max) NULL,
    [Valor] decimal(18,2) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbCategoriaAgenda] (
    [idNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Categoria] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbCategoriaContatos] (
    [idNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Categoria] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbCategoriaFornecedor] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CategoriaFornecedor] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbChatCategoriaTarefa] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Categoria] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbChatTarefa] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [data] datetime NULL,
    [Cliente] nvarchar(max) NULL,
    [assunto] nvarchar(max) NULL,
    [descricao] nvarchar(max) NULL,
    [status] nvarchar(max) NULL,
    [responsavel] nvarchar(max) NULL,
    [idadmin] int NULL,
    [Categoria] nvarchar(max) NULL,
    [TipoChamado] nvarchar(max) NULL,
    [solicitante] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbChequeEmitidos] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NumeroCheque] nvarchar(max) NULL,
    [NumeroBanco] nvarchar(max) NULL,
    [ValorCheque] nvarchar(max) NULL,
    [Favorecido] nvarchar(max) NULL,
    [Data] datetime NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbCliente] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cpf] nvarchar(max) NULL,
    [Rg] nvarchar(max) NULL,
    [Nome] nvarchar(max) NULL,
    [DataNascimento] nvarchar(50) NULL,
    [Endereco] nvarchar(50) NULL,
    [Bairro] nvarchar(50) NULL,
    [Cidade] nvarchar(50) NULL,
    [Uf] nvarchar(50) NULL,
    [Telefone1] nvarchar(20) NULL,
    [telefone2] nvarchar(20) NULL,
    [Email] nvarchar(50) NULL,
    [cep] nvarchar(50) NULL,
    [contato] nvarchar(50) NULL,
    [rgcontato] nvarchar(50) NULL,
    [cpfcontato] nvarchar(50) NULL,
    [obs] nvarchar(255) NULL,
    [Operador] nvarchar(255) NULL,
    [responsavel] nvarchar(255) NULL,
    [Inadimplente] bit NULL,
    [IdAdmin] int NULL,
    [Status] nvarchar(255) NULL,
    [Valor] decimal(18,2) NULL,
    [Vencimento] int NULL,
    [Apelido] nvarchar(255) NULL,
    [tipoCliente] nvarchar(max) NULL
)
CREATE TABLE [dbo].[tbConfiguracaoMail] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [idadmin] int NULL,
    [Mailaddress] nvarchar(max) NULL,
    [smtp] nvarchar(max) NULL,
    [credencialnome] nvarchar(max) NULL,
    [credencialsenha] nvarchar(max) NULL,
    [Porta] int NULL
)
CREATE TABLE [dbo].[tbConfSMS] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [IdAdmin] int NULL,
    [Porta] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbContasPagar] (
    [DataVencimento] datetime NULL,
    [DescricaoConta] nvarchar(max) NULL,
    [PlanodeContas] nvarchar(max) NULL,
    [ContaContabil] nvarchar(max) NULL,
    [ValorConta] decimal(18,2) NULL,
    [Lancamento] nvarchar(max) NULL,
    [StatusConta] nvarchar(max) NULL,
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [empresa] nvarchar(max) NULL,
    [DataCadastramento] datetime NULL,
    [CodPlanoContas] nvarchar(max) NULL,
    [TipoPagamento] nvarchar(max) NULL,
    [IdAdmin] int NULL,
    [DataPagamento] datetime NULL,
    [valorpago] decimal(18,2) NULL,
    [ContaCorrente] nvarchar(max) NULL,
    [banco] nvarchar(max) NULL,
    [agencia] nvarchar(max) NULL,
    [Nch] nvarchar(max) NULL,
    [CodigoBarras] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbContato] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cliente] nvarchar(max) NULL,
    [Cep] nvarchar(max) NULL,
    [Cidade] nvarchar(max) NULL,
    [Endereco] nvarchar(max) NULL,
    [Estado] nvarchar(max) NULL,
    [Bairro] nvarchar(max) NULL,
    [Telefone] nvarchar(max) NULL,
    [Celular] nvarchar(max) NULL,
    [Email] nvarchar(max) NULL,
    [Tservico] nvarchar(max) NULL,
    [Obs] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbContatosEmail] (
    [idnumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Destinatario] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[tbcor] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cor] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbEmpresa] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cnpj] nvarchar(max) NULL,
    [InsEstadual] nvarchar(max) NULL,
    [Nome] nvarchar(max) NULL,
    [endereco] nvarchar(max) NULL,
    [bairro] nvarchar(max) NULL,
    [cidade] nvarchar(max) NULL,
    [cep] nvarchar(max) NULL,
    [uf] nvarchar(max) NULL,
    [telefone1] nvarchar(max) NULL,
    [telefone2] nvarchar(max) NULL,
    [login] nvarchar(max) NULL,
    [senha] nvarchar(max) NULL,
    [Nivel] nvarchar(max) NULL,
    [ativa] bit NULL,
    [Chave] nvarchar(max) NULL
)
CREATE TABLE [dbo].[tbExtrato] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] datetime NULL,
    [credito] nvarchar(max) NULL,
    [debito] nvarchar(max) NULL,
    [descricao] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbExtratoBanco] (
    [idNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] datetime NULL,
    [Banco] nvarchar(max) NULL,
    [Lancamento] nvarchar(max) NULL,
    [Valor] decimal(18,2) NULL,
    [Status] nvarchar(max) NULL,
    [Descricao] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbFornecedor] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cnpj] nvarchar(max) NULL,
    [InsEstadual] nvarchar(max) NULL,
    [Nome] nvarchar(max) NULL,
    [endereco] nvarchar(max) NULL,
    [bairro] nvarchar(max) NULL,
    [cidade] nvarchar(max) NULL,
    [cep] nvarchar(max) NULL,
    [uf] nvarchar(max) NULL,
    [telefone1] nvarchar(max) NULL,
    [telefone2] nvarchar(max) NULL,
    [contato] nvarchar(max) NULL,
    [Categoria] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbFuncionario] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cpf] nvarchar(15) NULL,
    [Rg] nvarchar(20) NULL,
    [Nome] nvarchar(50) NULL,
    [DataNascimento] nvarchar(50) NULL,
    [Endereco] nvarchar(50) NULL,
    [Bairro] nvarchar(50) NULL,
    [Cidade] nvarchar(50) NULL,
    [Uf] nvarchar(50) NULL,
    [Telefone1] nvarchar(20) NULL,
    [telefone2] nvarchar(20) NULL,
    [Setor] nvarchar(20) NULL,
    [Salario] nvarchar(50) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbLeituraAnteriorLuz] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cliente] nvarchar(max) NULL,
    [LeituraAnterior] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TBLOJISTA] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [FANTASIA] nvarchar(max) NULL,
    [CGC] nvarchar(max) NULL,
    [nLOJA] nvarchar(max) NULL,
    [Endereco] nvarchar(max) NULL,
    [Bairro] nvarchar(max) NULL,
    [cidade] nvarchar(max) NULL,
    [Cep] nvarchar(max) NULL,
    [uf] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbMensagemGravadas] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Nome] nvarchar(max) NULL,
    [Telefone] nvarchar(max) NULL,
    [Hora] nvarchar(max) NULL,
    [Data] datetime NULL
)
CREATE TABLE [dbo].[TbMensagemPronta] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [titulo] nvarchar(max) NULL,
    [Mensagem] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbMkt] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Atendente] nvarchar(max) NULL,
    [DataAtendimento] datetime NULL,
    [CktipoCliente] nvarchar(50) NULL,
    [Cliente] nvarchar(max) NULL,
    [Responsavel] nvarchar(max) NULL,
    [Obs] nvarchar(max) NULL,
    [CkRetorno] nvarchar(max) NULL,
    [DataRetorno] nvarchar(max) NULL,
    [Telefone1] nvarchar(max) NULL,
    [telefone2] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbOnlineBalancete] (
    [idNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] date NULL,
    [Descrição] nvarchar(max) NULL,
    [Debito] decimal(18,2) NULL,
    [Credito] decimal(18,2) NULL,
    [Saldo] decimal(18,2) NULL,
    [IdAdmin] int NULL,
    [OP] nvarchar(max) NULL,
    [Banco] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbOnlineSaldoInicial] (
    [idnumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SaldoInicial] decimal(18,2) NULL,
    [data] datetime NULL,
    [Banco] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbPagamento] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Nome] nvarchar(max) NULL,
    [Carencia] int NULL,
    [IdAdmin] int NULL,
    [Taxa] decimal(18,2) NULL
)
CREATE TABLE [dbo].[TbPainel] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [IdAdmin] int NULL,
    [Backcolor] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbPlanodeContas] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [PlanodeContas] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbPreCliente] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [cpf] nvarchar(max) NULL,
    [rg] nvarchar(max) NULL,
    [nome] nvarchar(max) NULL,
    [datanascimento] nvarchar(max) NULL,
    [endereco] nvarchar(max) NULL,
    [bairro] nvarchar(max) NULL,
    [cidade] nvarchar(max) NULL,
    [uf] nvarchar(max) NULL,
    [telefone1] nvarchar(max) NULL,
    [telefone2] nvarchar(max) NULL,
    [email] nvarchar(max) NULL,
    [cep] nvarchar(max) NULL,
    [contato] nvarchar(max) NULL,
    [obs] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbReceber] (
    [Data] datetime NULL,
    [Descricao] nvarchar(max) NULL,
    [PlanoReceber] nvarchar(max) NULL,
    [Valor] decimal(18,2) NULL,
    [ContaContabil] nvarchar(max) NULL,
    [lancamento] nvarchar(max) NULL,
    [StatusConta] nvarchar(max) NULL,
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Origem] nvarchar(max) NULL,
    [FormaRecebimento] nvarchar(max) NULL,
    [CodPlanodeContas] nvarchar(max) NULL,
    [IdAdmin] int NULL,
    [DataPagamento] datetime NULL,
    [valorRecebido] decimal(18,2) NULL,
    [ContaCorrente] nvarchar(max) NULL,
    [banco] nvarchar(max) NULL,
    [agencia] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbRecibo] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cliente] nvarchar(max) NULL,
    [MesReferencia] nvarchar(max) NULL,
    [Descricao] nvarchar(max) NULL,
    [Vencimento] datetime NULL,
    [Desconto] nvarchar(max) NULL,
    [Valor] decimal(18,2) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbReciboImpresso] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NumeroProcesso] nvarchar(max) NULL,
    [Cliente] nvarchar(max) NULL,
    [Endereco] nvarchar(max) NULL,
    [bairro] nvarchar(max) NULL,
    [cidade] nvarchar(max) NULL,
    [cep] nvarchar(max) NULL,
    [uf] nvarchar(max) NULL,
    [dataProcesso] datetime NULL,
    [dataVencimento] datetime NULL,
    [Subtotal] decimal(18,2) NULL,
    [Honorarios] decimal(18,2) NULL,
    [adiantamento] decimal(18,2) NULL,
    [total] decimal(18,2) NULL,
    [Obs] nvarchar(max) NULL,
    [Categoria] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbRelacaoBancosNacional] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Banco] nvarchar(max) NULL,
    [NumeroBanco] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbSerial] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NomeEmpresa] nvarchar(max) NULL,
    [serial] nvarchar(max) NULL,
    [data] datetime NULL,
    [tipoCliente] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbSetorFuncionario] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NomeSetor] nvarchar(max) NULL,
    [Salario] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbSolberexTipoServico] (
    [idnumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [TipoServico] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[TbSubPlanodeContas] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SubPlano] nvarchar(max) NULL,
    [IdPlano] int NULL,
    [CodigoSubPlano] nvarchar(max) NULL,
    [PlanodeContas] nvarchar(max) NULL,
    [IdAdmin] int NULL,
    [CodigoPlano] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbTipoAgendamento] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Tipo] nvarchar(max) NULL
)
CREATE TABLE [dbo].[TbTipoLogradouro] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [descTipoLogradouro] nvarchar(max) NULL,
    [IdAdmin] int NULL
)
CREATE TABLE [dbo].[Tbuf] (
    [IdNumero] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [UF] nvarchar(2) NULL
)
