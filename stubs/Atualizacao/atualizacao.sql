-- Stand-in for the update server's database (005): the files published for the robots
-- (atualizacao.robozenthi), what each machine installed (atualizados, clientes_maquina) and the
-- licences (basesolrotec.sist_licenca_clientes), which hold no licence for anyone.
create role atualiza login password 'atualiza';
create schema atualizacao authorization atualiza;
create schema basesolrotec authorization atualiza;
set role atualiza;
create table atualizacao.robozenthi (
  codigo numeric(10) primary key, data date not null, arquivo varchar(200) not null, tipo_atualizacao numeric(1) not null);
create table atualizacao.atualizados (
  codigo_arquivo numeric(10) not null, cnpj varchar(18), ip varchar(40), maquina varchar(60), data_atualizado date,
  local_arquivo varchar(200), codigo_erro numeric(3), sessao_atualizada varchar(60), usuario_atualizado varchar(60), chave varchar(100));
create table atualizacao.clientes_maquina (
  codigo_licenca numeric(10) not null, maquina varchar(60) not null, usuario varchar(60), versao_belvebex varchar(30),
  versao_robozenthi varchar(30), versao_nfe varchar(30), ultima_atualizacao date, primary key (codigo_licenca, maquina));
create table basesolrotec.sist_licenca_clientes (
  codigo numeric(10) primary key, chave varchar(100) not null, atualizacao_apartir_de date, atualizacao_ate_dia date,
  o_que_atualiza numeric(1));
reset role;
