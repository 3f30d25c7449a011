-- Falcon database: the vehicle module's tables, the sub-tables it reads and the audit trail.
-- Load into MariaDB with: mysql < db/falcon.sql

CREATE DATABASE IF NOT EXISTS falcon CHARACTER SET utf8mb4;
CREATE USER IF NOT EXISTS 'falcon'@'localhost' IDENTIFIED BY 'falcon';
GRANT ALL PRIVILEGES ON falcon.* TO 'falcon'@'localhost';
USE falcon;

CREATE TABLE IF NOT EXISTS tipo_marca_veiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(3) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  logo_marca MEDIUMBLOB NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tipo_modelo_veiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(20) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  id_tipo_marca_veiculo INT NOT NULL,
  imagem_lado MEDIUMBLOB NULL,
  imagem_frente MEDIUMBLOB NULL,
  imagem_tras MEDIUMBLOB NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tipo_combustivel_veiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(3) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS tipo_uso_veiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(20) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS veiculo_proprietario (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(20) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

-- Tables of other modules that the vehicle form reads.
CREATE TABLE IF NOT EXISTS patrimonio (
  id INT AUTO_INCREMENT PRIMARY KEY,
  descricao VARCHAR(255) NOT NULL,
  veiculo TINYINT(1) NOT NULL DEFAULT 0,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS veiculo_bd_veiculos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  descricao VARCHAR(255) NOT NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS veiculo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  sigla VARCHAR(10) NOT NULL,
  descricao VARCHAR(255) NOT NULL,
  id_tipo_marca_veiculo INT NOT NULL,
  id_tipo_modelo_veiculo INT NOT NULL,
  id_tipo_combustivel_veiculo INT NOT NULL,
  id_tipo_uso_veiculo INT NOT NULL,
  id_veiculo_proprietario INT NOT NULL,
  id_patrimonio INT NULL,
  id_veiculo_bd_veiculos INT NULL,
  renavam VARCHAR(20) NULL,
  placa VARCHAR(8) NULL,
  ano_exercicio INT NULL,
  ano_modelo INT NULL,
  ano_fabricacao INT NULL,
  versao VARCHAR(50) NULL,
  indicativo VARCHAR(20) NULL,
  munck TINYINT(1) NOT NULL DEFAULT 0,
  capacidade DECIMAL(15,2) NULL,
  dt_aquisicao DATE NULL,
  km_aquisicao INT NULL,
  km_atual INT NULL,
  ativo TINYINT(1) NOT NULL DEFAULT 1,
  padrao TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS auditoria (
  id INT AUTO_INCREMENT PRIMARY KEY,
  tabela VARCHAR(64) NOT NULL,
  id_registro INT NOT NULL,
  acao VARCHAR(20) NOT NULL,
  usuario VARCHAR(64) NOT NULL,
  dt_acao DATETIME NOT NULL
);

CREATE OR REPLACE VIEW vw_tipo_modelo_veiculo AS
  SELECT m.*, ma.sigla AS sg_tipo_marca_veiculo, ma.descricao AS ds_tipo_marca_veiculo
  FROM tipo_modelo_veiculo m
  LEFT JOIN tipo_marca_veiculo ma ON ma.id = m.id_tipo_marca_veiculo;

CREATE OR REPLACE VIEW vw_veiculo AS
  SELECT v.*,
         ma.sigla AS sg_tipo_marca_veiculo, ma.descricao AS ds_tipo_marca_veiculo,
         mo.sigla AS sg_tipo_modelo_veiculo, mo.descricao AS ds_tipo_modelo_veiculo,
         co.sigla AS sg_tipo_combustivel_veiculo, co.descricao AS ds_tipo_combustivel_veiculo,
         us.sigla AS sg_tipo_uso_veiculo, us.descricao AS ds_tipo_uso_veiculo,
         pr.sigla AS sg_veiculo_proprietario, pr.descricao AS ds_veiculo_proprietario,
         pa.descricao AS ds_patrimonio,
         bd.descricao AS ds_veiculo_bd_veiculos
  FROM veiculo v
  LEFT JOIN tipo_marca_veiculo ma ON ma.id = v.id_tipo_marca_veiculo
  LEFT JOIN tipo_modelo_veiculo mo ON mo.id = v.id_tipo_modelo_veiculo
  LEFT JOIN tipo_combustivel_veiculo co ON co.id = v.id_tipo_combustivel_veiculo
  LEFT JOIN tipo_uso_veiculo us ON us.id = v.id_tipo_uso_veiculo
  LEFT JOIN veiculo_proprietario pr ON pr.id = v.id_veiculo_proprietario
  LEFT JOIN patrimonio pa ON pa.id = v.id_patrimonio
  LEFT JOIN veiculo_bd_veiculos bd ON bd.id = v.id_veiculo_bd_veiculos;
