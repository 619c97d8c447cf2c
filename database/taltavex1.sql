-- The web shop's MySQL database (003, on MariaDB): the orders it takes (pedidos, pedidos_itens, read
-- by retorno.vb), its users with their representative, and the tables the ERP's master data is
-- pushed into by replica.vb.
drop database if exists taltavex1;
create database taltavex1 character set utf8mb4;
use taltavex1;
create table pedidos (
  idpedido int primary key, idempresa int not null, dt_inclusao date not null, idcliente int not null,
  idcondicao varchar(10) null, idpedido_cliente varchar(30) null, prazo_pagto varchar(30) null,
  idstatus int not null, obs text null, usuario_inclusao varchar(50) not null, dt_entrega date null);
create table pedidos_itens (
  iditem int primary key, idempresa int, idpedido int, idproduto varchar(30), un varchar(6),
  qt decimal(15,3), vlr_unit decimal(15,4), vlr_desconto decimal(15,2), vlr_acrescimo decimal(15,2),
  vl_total decimal(15,2), dt_inclusao date, hora_inclusao varchar(8), usuario_inclusao varchar(50),
  dt_alteracao date null, usuario_alteracao varchar(50) null, per_desc decimal(7,2) null);
create table usuarios (username varchar(50) primary key, idrepresentante int not null);
create table produtos (idproduto varchar(30) primary key, nm_produto varchar(120) null, un varchar(6) null, ativo char(1) not null default 'S');
create table estados (idestado int primary key, sigla char(2) not null, nm_estado varchar(60) not null);
create table cidades (idcidade int primary key, nm_cidade varchar(60) not null, idestado int null);
create table clientes (idcliente int primary key, nm_cliente varchar(100) not null, cpf_cnpj varchar(18) null, idcidade int null);
create table tabela_precos (idempresa int not null, idtabela int not null, idproduto varchar(30) not null, vlr_unit decimal(15,4) not null,
  primary key (idempresa, idtabela, idproduto));
create table tabela_clientes (idcliente int primary key, idtabela int not null);
create table titulos (idempresa int not null, idfilial int not null, idtitulo varchar(20) not null, idcliente int not null,
  dt_emissao date null, dt_vencimento date null, vlr_titulo decimal(15,2) null, vlr_saldo decimal(15,2) null,
  dt_pagamento date null, situacao char(1) not null, primary key (idempresa, idfilial, idtitulo));
