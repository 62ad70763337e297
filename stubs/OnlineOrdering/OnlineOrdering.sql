-- Stand-in for the online-ordering server (Evrevo / Welriza): the code reaches it through ConexaoK.
-- frm_menu opens database evrevo_evrevo on host www.evrevo.example (user USUARIO_AQUI) when
-- empresa.usa_welriza is 'Sim'; the cashier (frm_cad_caixa.ViasEPagamentoParcial.vb Conectar_ao_Welriza) reopens ConexaoK
-- on database welriza_welriza at host www.portal-remoto.example (user usuario_banco). Both names
-- reach one platform: evrevo_evrevo holds its tables, with exactly the columns the code reads and
-- writes there, on the local MariaDB, and welriza_welriza holds only updatable views of them, so the
-- order the cashier closes is the one the online screens read. The ADODB replacement's appSettings
-- "ADODB.Host.<name>" points each host name here.
-- The accounts below are the ones the code logs in with, limited to these two databases.
-- Loading twice is harmless (welriza_welriza, views only, is made anew).
-- Load with: mariadb -uroot -proot < OnlineOrdering.sql

CREATE DATABASE IF NOT EXISTS `evrevo_evrevo` DEFAULT CHARACTER SET utf8mb4;
USE `evrevo_evrevo`;

CREATE TABLE IF NOT EXISTS `categoria_opcao` (
  `descricao_categoria` varchar(100) DEFAULT '',
  `id_categoria` varchar(20) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `categoria_opcao_produto` (
  `gratuitos` double(8,2) DEFAULT 0,
  `id_categoria` varchar(20) DEFAULT '',
  `id_produto` varchar(20) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `cliente` (
  `credito_acumulado` decimal(12,2) DEFAULT 0,
  `meus_creditos` decimal(12,2) DEFAULT 0,
  `primeiro_pedido` varchar(10) DEFAULT '',
  `telefone_cliente` varchar(100) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `delivery_a` (
  `avaliacao` varchar(255) DEFAULT '',
  `chave_unica` varchar(255) DEFAULT '',
  `data_emissao` date,
  `id_restaurante` varchar(20) DEFAULT '',
  `nome_cliente` varchar(100) DEFAULT '',
  `nota` varchar(2) DEFAULT '',
  `origem_pedido` varchar(100) DEFAULT '',
  `pedido_baixado` varchar(10) DEFAULT '',
  `status_pagamento` varchar(2) DEFAULT '',
  `status_pedido` varchar(2) DEFAULT '',
  `subtotal_pedido` decimal(12,2) DEFAULT 0,
  `total_pedido` decimal(12,2) DEFAULT 0,
  `valor_taxa_entrega` decimal(12,2) DEFAULT 0
);

CREATE TABLE IF NOT EXISTS `familia` (
  `aparecer_app` varchar(20) DEFAULT '',
  `descricao_familia` varchar(100) DEFAULT '',
  `id_familia` varchar(20) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `log_comercio` (
  `data` date,
  `data_hora` varchar(30) DEFAULT '',
  `historico` varchar(255) DEFAULT '',
  `id_codigo` int NOT NULL AUTO_INCREMENT,
  `id_restaurante` varchar(20) DEFAULT '',
  `nome_restaurante` varchar(100) DEFAULT '',
  PRIMARY KEY (`id_codigo`)
);

CREATE TABLE IF NOT EXISTS `produto` (
  `descricao_produto` varchar(100) DEFAULT '',
  `foto_produto` varchar(255) DEFAULT '',
  `fracionar_produto` varchar(20) DEFAULT '',
  `id_familia` varchar(20) DEFAULT '',
  `id_produto` varchar(20) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT '',
  `maior_preco` varchar(20) DEFAULT '',
  `nome_produto` varchar(100) DEFAULT '',
  `produto_adicional` varchar(20) DEFAULT 'Nao',
  `produto_com_adicional` varchar(20) DEFAULT '',
  `quantidade_opcionais_gratis` int DEFAULT 0,
  `tipo_adicional` varchar(100) DEFAULT '',
  `tp_adic_adi` varchar(20) DEFAULT 'Nao',
  `tp_adic_gua` varchar(20) DEFAULT 'Nao',
  `tp_adic_mis` varchar(20) DEFAULT 'Sim',
  `tp_adic_opc` varchar(20) DEFAULT 'Nao',
  `tp_adic_out` varchar(20) DEFAULT 'Nao',
  `tp_adic_pon` varchar(20) DEFAULT 'Nao',
  `valor_produto` decimal(12,2) DEFAULT 0,
  `valor_produto_link` decimal(12,2) DEFAULT 0,
  `valor_promocao` decimal(12,2) DEFAULT 0,
  `venda_pausada_produto` varchar(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `produto_adicional` (
  `adicional_habilitado` varchar(1) DEFAULT '',
  `descricao_adicional` varchar(100) DEFAULT '',
  `id_adicional` varchar(20) DEFAULT '',
  `id_categoria` varchar(20) DEFAULT '',
  `id_produto` varchar(20) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT '',
  `valor_adicional` decimal(12,2) DEFAULT 0,
  `venda_pausada` varchar(20) DEFAULT ''
);

CREATE TABLE IF NOT EXISTS `tp_cartao` (
  `descricao_tp_cartao` varchar(255) DEFAULT '',
  `id_restaurante` varchar(20) DEFAULT ''
);

CREATE USER IF NOT EXISTS 'USUARIO_AQUI'@'localhost' IDENTIFIED BY 'SENHA_AQUI';
GRANT ALL PRIVILEGES ON `evrevo_evrevo`.* TO 'USUARIO_AQUI'@'localhost';

CREATE USER IF NOT EXISTS 'USUARIO_AQUI'@'127.0.0.1' IDENTIFIED BY 'SENHA_AQUI';
GRANT ALL PRIVILEGES ON `evrevo_evrevo`.* TO 'USUARIO_AQUI'@'127.0.0.1';

DROP DATABASE IF EXISTS `welriza_welriza`;
CREATE DATABASE `welriza_welriza` DEFAULT CHARACTER SET utf8mb4;
USE `welriza_welriza`;

CREATE VIEW `categoria_opcao` AS SELECT * FROM `evrevo_evrevo`.`categoria_opcao`;
CREATE VIEW `categoria_opcao_produto` AS SELECT * FROM `evrevo_evrevo`.`categoria_opcao_produto`;
CREATE VIEW `cliente` AS SELECT * FROM `evrevo_evrevo`.`cliente`;
CREATE VIEW `delivery_a` AS SELECT * FROM `evrevo_evrevo`.`delivery_a`;
CREATE VIEW `familia` AS SELECT * FROM `evrevo_evrevo`.`familia`;
CREATE VIEW `log_comercio` AS SELECT * FROM `evrevo_evrevo`.`log_comercio`;
CREATE VIEW `produto` AS SELECT * FROM `evrevo_evrevo`.`produto`;
CREATE VIEW `produto_adicional` AS SELECT * FROM `evrevo_evrevo`.`produto_adicional`;
CREATE VIEW `tp_cartao` AS SELECT * FROM `evrevo_evrevo`.`tp_cartao`;

CREATE USER IF NOT EXISTS 'usuario_banco'@'localhost' IDENTIFIED BY 'SENHA_PLACEHOLDER';
GRANT ALL PRIVILEGES ON `welriza_welriza`.* TO 'usuario_banco'@'localhost';

CREATE USER IF NOT EXISTS 'usuario_banco'@'127.0.0.1' IDENTIFIED BY 'SENHA_PLACEHOLDER';
GRANT ALL PRIVILEGES ON `welriza_welriza`.* TO 'usuario_banco'@'127.0.0.1';
