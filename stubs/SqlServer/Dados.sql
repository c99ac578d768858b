-- Stand-in data for the SQL Server stand-in (T-SQL): loaded once into an empty database, after the schema.
INSERT INTO [dbo].[TbEmpresa] ([cnpj], [InsEstadual], [Nome], [endereco], [bairro], [cidade], [cep], [uf], [telefone1], [telefone2], [login], [senha], [Nivel], [ativa], [Chave])
    VALUES (N'00.000.000/0001-91', N'ISENTO', N'Empresa Demonstração', N'Rua Exemplo, 100', N'Centro', N'São Paulo', N'01000-000', N'SP', N'(11) 3000-0000', N'', N'admin', N'admin123', N'1', 'True', N'')
INSERT INTO [dbo].[TbPainel] ([IdAdmin], [Backcolor]) VALUES (1, N'Control')
INSERT INTO [dbo].[tbConfiguracaoMail] ([idadmin], [Mailaddress], [smtp], [credencialnome], [credencialsenha], [Porta])
    VALUES (1, N'sistema@empresa.example', N'127.0.0.1', N'sistema@empresa.example', N'senha', 587)
INSERT INTO [dbo].[tbcor] ([Cor]) VALUES (N'Control'), (N'LightBlue'), (N'LightGreen'), (N'LightYellow'), (N'White')
INSERT INTO [dbo].[TbTipoLogradouro] ([descTipoLogradouro], [IdAdmin]) VALUES (N'Rua', 1), (N'Avenida', 1), (N'Travessa', 1)
INSERT INTO [dbo].[Tbuf] ([UF]) VALUES (N'AC'), (N'AL'), (N'AM'), (N'AP'), (N'BA'), (N'CE'), (N'DF'), (N'ES'), (N'GO'), (N'MA'), (N'MG'), (N'MS'), (N'MT'), (N'PA'), (N'PB'), (N'PE'), (N'PI'), (N'PR'), (N'RJ'), (N'RN'), (N'RO'), (N'RR'), (N'RS'), (N'SC'), (N'SE'), (N'SP'), (N'TO')
