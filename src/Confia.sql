CREATE TABLE Empresa (Sequencia INTEGER PRIMARY KEY AUTOINCREMENT, NomeFantasia TEXT, Endereco TEXT, Cidade TEXT, UF TEXT, Fone TEXT, Registro TEXT, Aux TEXT);
CREATE TABLE Clientes (Sequencia INTEGER PRIMARY KEY AUTOINCREMENT, Codigo TEXT, Nome TEXT, Sexo TEXT, Contato TEXT, Endereco TEXT, Bairro TEXT, Cidade TEXT, UF TEXT, CEP TEXT, CPF TEXT, Inscricao TEXT, Fone TEXT, Nasc DATETIME, Info TEXT);
CREATE TABLE Produtos (Sequencia INTEGER PRIMARY KEY AUTOINCREMENT, Codigo TEXT, Descricao TEXT, Unidade TEXT, PrecoCompra CURRENCY, PrecoVenda CURRENCY);
CREATE TABLE Confia (Sequencia INTEGER PRIMARY KEY AUTOINCREMENT, Natureza TEXT, DataVenda DATETIME, DataRef DATETIME, Cliente TEXT, NomeCliente TEXT, Quantidade DOUBLE, Descricao TEXT, Valor CURRENCY, Controle TEXT);
INSERT INTO Empresa (Sequencia, NomeFantasia, Endereco, Cidade, UF, Fone, Registro, Aux) VALUES (1, '', '', '', '', '', '0', '');
