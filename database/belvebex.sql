-- The ERP's Oracle schema, written for the database stand-in (PostgreSQL 15 + orafce, run with
-- search_path "<user>", public, oracle, pg_catalog: "date" is orafce's Oracle date with time).

-- Empresas, usuários, parâmetros
create table sist_empresa (
  empresa numeric(3) not null, filial numeric(3) not null, fantasia varchar(60), razao_social varchar(100),
  cnpj varchar(18), primary key (empresa, filial));
create table sist_usuario (
  codigo numeric(6) primary key, login varchar(30) not null, nome varchar(60), senha varchar(30));
create table sist_empresa_usuario (
  empresa numeric(3) not null, filial numeric(3) not null, usuario numeric(6) not null,
  primary key (empresa, filial, usuario));
create table sist_parametro (
  empresa numeric(3) not null, filial numeric(3) not null, parametro numeric(6) not null, valor varchar(200),
  primary key (empresa, filial, parametro));
create table sist_programas (
  codigo numeric(6) primary key, descricao varchar(100));

-- Correntistas (clientes e representantes)
create table sist_correntista (
  codigo numeric(10) primary key, nome varchar(100) not null, fantasia varchar(60), cpf_cnpj varchar(18));
create table coml_cliente (codigo numeric(10) primary key references sist_correntista);
create table coml_repres (codigo numeric(10) primary key references sist_correntista);
create view v_coml_cliente as
  select c.codigo, s.nome, s.fantasia, s.cpf_cnpj from coml_cliente c, sist_correntista s where s.codigo = c.codigo;
create view v_coml_repres as
  select r.codigo, s.nome, s.fantasia, s.cpf_cnpj from coml_repres r, sist_correntista s where s.codigo = r.codigo;

-- Produtos
create table fisc_classificacao_fiscal (codigo numeric(6) primary key, ncm varchar(12), descricao varchar(100));
create table enge_produto (
  empresa numeric(3) not null, produto varchar(20) not null, desc_produto varchar(100) not null,
  unidade_uso varchar(3), desc_complementar varchar(100), data_inativo date, situacao_tributaria numeric(3),
  classif_fiscal numeric(6), tipo_produto varchar(1) default 'P', complemento varchar(20), codigo_fabricante varchar(30),
  estoque_minimo numeric(14,3), estoque_maximo numeric(14,3), grupo numeric(4), sub_grupo varchar(3), familia_produto numeric(6),
  primary key (empresa, produto));
create view v_enge_produto_cadastro as
  select empresa, produto, desc_produto, unidade_uso, desc_complementar, data_inativo, situacao_tributaria,
         classif_fiscal, tipo_produto, complemento, codigo_fabricante, estoque_minimo, estoque_maximo, grupo, sub_grupo, familia_produto
    from enge_produto;
create table cust_produto_venda (
  empresa numeric(3) not null, filial numeric(3) not null, produto varchar(20) not null,
  codigo_tabela numeric(4), preco_vista numeric(14,4), valor_liquido numeric(14,4));
create table cust_produto_compra (
  empresa numeric(3) not null, filial numeric(3) not null, produto varchar(20) not null,
  custo_medio numeric(14,4), ultima_atualizacao date);

-- Pedidos e cupom fiscal
create table coml_condicoes_pagto (
  empresa numeric(3) not null, codigo numeric(4) not null, descricao varchar(60), cond_pagto_cupom numeric(4),
  primary key (empresa, codigo));
create table coml_pedido (
  empresa numeric(3) not null, filial numeric(3) not null, pedido numeric(10) not null, cliente numeric(10),
  repres numeric(10), obs varchar(200), desconto numeric(14,2) default 0, condicao_pagto numeric(4),
  data_sistema date default sysdate(), cupom_fiscal numeric(10), gerado_arquivo_ecf varchar(1) default 'N',
  primary key (empresa, filial, pedido));
create table coml_pedido_itens (
  empresa numeric(3) not null, filial numeric(3) not null, pedido numeric(10) not null, produto varchar(20) not null,
  qtde numeric(14,3), preco_unitario numeric(14,4), valor_item numeric(14,2));
create table coml_pedido_titulo (
  empresa numeric(3) not null, filial numeric(3) not null, pedido numeric(10) not null, valor_titulo numeric(14,2),
  vencto date, condicao_pagto numeric(4));
create table coml_nota (
  empresa numeric(3) not null, filial numeric(3) not null, pedido numeric(10), placa varchar(8), km numeric(10));
create table coml_arquivo_ecf (
  codigo numeric(10) not null, sequencia numeric(4) not null, arquivo varchar(60), data_geracao date,
  tipo_arquivo varchar(3) not null, empresa numeric(3) not null, filial numeric(3) not null, pedido numeric(10));
create table coml_cupom_cond_pagto (
  empresa numeric(3) not null, filial numeric(3) not null, codigo numeric(4) not null, descricao varchar(30),
  tipo varchar(1), vista_prazo varchar(1), tipo_tef varchar(1), ativo varchar(1), limite_troco numeric(14,2),
  valida_credito varchar(1), cliente_vinculado varchar(1), cliente_cadastrado varchar(1), cliente_ativo varchar(1));
create table coml_cupom_cond_pagto_det (
  empresa numeric(3) not null, filial numeric(3) not null, codigo numeric(4) not null, descricao varchar(30),
  valor_minimo numeric(14,2), prazos varchar(200), perc_desc_padrao numeric(14,2), perc_acresc_padrao numeric(14,2),
  perc_desc_max_oper numeric(14,2), perc_desc_max_super numeric(14,2), limite_alter_dias numeric(3),
  codigo_cond_pagto numeric(4), tipo_juros varchar(1), status varchar(1));
create table coml_cupom (
  empresa numeric(3) not null, filial numeric(3) not null, sequencia numeric(10) not null, cliente numeric(10),
  valor_pagar numeric(14,2), valor_pago numeric(14,2), troco numeric(14,2), nome_maquina varchar(30),
  numero_serie_impressora varchar(30), numero_cupom numeric(10), login numeric(6), situacao numeric(1),
  desconto numeric(14,2), acrescimo numeric(14,2), emissao date, pedido numeric(10), apresentacao_cupom varchar(1),
  primary key (empresa, filial, sequencia));
create table coml_cupom_itens (
  empresa numeric(3) not null, filial numeric(3) not null, sequencia_cupom numeric(10) not null,
  produto varchar(20), desc_produto varchar(100), codigo_barra varchar(20), qtde numeric(14,3),
  valor_unitario numeric(14,4), valor_item numeric(14,2), desconto numeric(14,2), sequencia numeric(6),
  situacao numeric(1), valor_desconto numeric(14,2));
create table coml_cupom_forma_pagto (
  empresa numeric(3) not null, filial numeric(3) not null, sequencia_cupom numeric(10) not null,
  forma_pagto varchar(2), valor_pago numeric(14,2), sequencia numeric(4), vencimento date);

-- Funções
create or replace function f_sist_translate(p_texto text) returns text language sql immutable as $$
  select translate(p_texto, 'ÁÀÃÂÄÉÈÊËÍÌÎÏÓÒÕÔÖÚÙÛÜÇÑáàãâäéèêëíìîïóòõôöúùûüçñºª',
                            'AAAAAEEEEIIIIOOOOOUUUUCNaaaaaeeeeiiiiooooouuuucnoa') $$;
create or replace function f_sist_tira_char(p_texto text) returns text language sql immutable as $$
  select nullif(regexp_replace(p_texto, '[^0-9]', '', 'g'), '') $$;
create or replace function f_fisc_ncm(p_classif numeric) returns text language sql stable as $$
  select ncm::text from fisc_classificacao_fiscal where codigo = p_classif $$;
create or replace function f_sist_valor_parametrodef(p_empresa numeric, p_filial numeric, p_parametro numeric, p_padrao text)
  returns text language sql stable as $$
  select coalesce((select valor::text from sist_parametro
                    where empresa = p_empresa and filial = p_filial and parametro = p_parametro), p_padrao) $$;

-- Atualização automática (005)
create table sist_solrotec (cnpj_contrato varchar(18), chave varchar(100));
create table sist_chat_contatos (
  contato varchar(100) primary key, usuario_proxy varchar(60), senha_proxy varchar(60), ip_proxy varchar(60), porta_proxy varchar(10));
create table sist_log_atualizacao (objeto varchar(200) not null, data date, ip varchar(40), maquina varchar(60));
-- Called by the update scripts through SQL*Plus: records that a script ran here.
create or replace procedure p_sist_grava_atualizacao(p_objeto text, p_data text, p_ip text, p_maquina text)
  language sql as $$
  insert into sist_log_atualizacao (objeto, data, ip, maquina) values (lower(p_objeto), sysdate(), p_ip, p_maquina) $$;

-- Estados e cidades
create table sist_pais (codigo numeric(4) primary key, descricao varchar(60) not null, sigla varchar(3), codigo_siscomex numeric(5));
create table sist_estado (
  codigo numeric(4) primary key, pais numeric(4), descricao varchar(60) not null, sigla varchar(2) not null,
  perc_icms numeric(7,2), desconto numeric(7,2), perc_icms_entrada numeric(7,2), codigo_ibge numeric(4), retem_st varchar(1) default 'N');
create table sist_cidade (
  codigo numeric(7) primary key, descricao varchar(60) not null, estado numeric(4), ibge numeric(8), codigo_dipj numeric(6),
  regiao varchar(4), num_lojas numeric(6), previsao_venda numeric(14,2), ddd numeric(3), pib numeric(16,2), pop_urbana numeric(10),
  pop_rural numeric(10), latitude numeric(10,6), longitude numeric(10,6), area numeric(12,2), altitude numeric(6), ano_criacao numeric(4));
alter table sist_correntista add column cidade numeric(7);
alter table coml_cliente add column tabela_preco numeric(4);

-- Pedidos da loja virtual (003)
create table coml_pedido_online (
  empresa numeric(3) not null, pedido numeric(10) not null, origem varchar(1), repres numeric(10), data_emissao date,
  data_cadastro date, codigo_cliente numeric(10), razao_social varchar(60), tipo_frete varchar(3), condicao_pagto varchar(10),
  usuario numeric(10), situacao numeric(2), obs varchar(2000), pedido_cliente varchar(30), prazo varchar(30),
  primary key (empresa, pedido));
create table coml_pedido_online_itens (
  empresa numeric(3) not null, pedido numeric(10) not null, produto varchar(30), descricao_produto varchar(60),
  nm_fantasia_produto varchar(60), tamanho varchar(10), cor_fundo varchar(10), cor_impressao varchar(10), modelo varchar(10),
  qtde numeric(14,3), preco_unitario numeric(14,4), valor_item numeric(14,2), sequencia numeric(6), perc_desconto numeric(7,2));

-- Contas a receber
create table crec_titulo (
  empresa numeric(3) not null, filial numeric(3) not null, titulo varchar(20) not null, emissao date, vencto date,
  cliente numeric(10), repres numeric(10), moeda numeric(3), valor_titulo numeric(14,2), saldo numeric(14,2),
  conta_banco numeric(6), filial_conta numeric(3), nosso_numero varchar(30), nota_fiscal numeric(10), serie varchar(3),
  pedido numeric(10), cobranca numeric(4), situacao numeric(2), data_cancto date, data_pagto date,
  comissao numeric(7,2), comissao_2 numeric(7,2), valor_comissao numeric(14,2), primary key (empresa, filial, titulo));

-- Tabelas gerais (SControle)
create table sist_ruas (codigo numeric(6) primary key, descricao varchar(60) not null);
create table sist_bairro (codigo numeric(6) primary key, descricao varchar(60) not null);
create table coml_regiao (regiao varchar(4) primary key, nome varchar(60) not null);
create table sist_estado_cfop (
  empresa numeric(3) not null, estado numeric(4) not null, cfop_seq numeric(3), cfop numeric(6), tipo_saida varchar(10) not null,
  filial numeric(3) not null, primary key (empresa, filial, estado, tipo_saida));
create table sist_unidade (unidade varchar(3) primary key, nome varchar(60) not null);
create table fisc_nat_operacao (
  empresa numeric(3) not null, cfop numeric(6) not null, sequencia numeric(3) not null, tipo_saida varchar(10), descricao varchar(60),
  primary key (empresa, cfop, sequencia));
create table sist_banco (codigo numeric(4) primary key, nome varchar(60) not null);
create table ctbl_plano_contas (empresa numeric(3) not null, conta varchar(20) not null, descricao varchar(60), primary key (empresa, conta));
-- Campos que cada programa esconde (ClasseBelvebex.EsconderCampos)
create table sist_campo_oculto (programa numeric(6) not null, campo varchar(60) not null, primary key (programa, campo));

-- Tabelas do financeiro (SFinanceiro)
create table crec_cobranca (codigo numeric(4) primary key, nome varchar(60) not null, titulo_descontado varchar(1) default 'N');
create table crec_titulo_situacao (codigo numeric(4) primary key, nome varchar(60) not null, permite_movto varchar(1) default 'S');
create table crec_alinea (codigo numeric(4) primary key, nome varchar(60) not null, cheque_devolvido varchar(1) default 'S');
create table cpag_titulo_tipo (codigo numeric(4) primary key, nome varchar(60) not null);
create table cpag_bordero_forma_lancto (codigo numeric(4) primary key, descricao varchar(60) not null);

-- Estoque
create table esto_tipo (estoque numeric(4) primary key, nome varchar(60) not null);
create table esto_estoque (
  empresa numeric(3) not null, filial numeric(3) not null, estoque numeric(4) not null, produto varchar(20) not null,
  complemento varchar(20) default ' ', qtde numeric(14,3) default 0, estoque_minimo numeric(14,3), estoque_maximo numeric(14,3),
  primary key (empresa, filial, estoque, produto, complemento));
create table admm_produto_fornecedor (produto varchar(20) not null, fornecedor numeric(10) not null, primary key (produto, fornecedor));

-- Tabelas do PCP e do produto (SEngenharia)
create table enge_aplicacao (codigo numeric, ativo varchar(1), descricao varchar(60), primary key (codigo));
create table enge_tipo_protecao (codigo numeric, descricao varchar(60), primary key (codigo));
create table enge_laudo_inspecao (empresa numeric(3), codigo numeric, descricao varchar(60), primary key (empresa, codigo));
create table enge_medidas (codigo numeric, descricao varchar(60), primary key (codigo));
create table enge_nao_conformidade (empresa numeric(3), codigo numeric, descricao varchar(60), primary key (empresa, codigo));
create table enge_op_situacao (codigo numeric, descricao varchar(60), primary key (codigo));
create table enge_parada_motivo (codigo numeric, descricao varchar(60), primary key (codigo));
create table enge_defeito (codigo numeric, descricao varchar(60), primary key (codigo));
create table enge_desenhista (codigo numeric, ativo varchar(1), nome varchar(60), primary key (codigo));
create table enge_solucao (empresa numeric(3), codigo numeric, descricao varchar(60), primary key (empresa, codigo));
create table enge_acao_preventiva (empresa numeric(3), codigo numeric, descricao varchar(60), primary key (empresa, codigo));
create table enge_disposicao (empresa numeric(3), codigo numeric, controle varchar(1), descricao varchar(60), primary key (empresa, codigo));
create table enge_material_tipo (empresa numeric(3), codigo numeric, descricao varchar(60), sequencia numeric, codigo_internacional varchar(60), dureza numeric, aq_c_minima numeric, aq_c_maxima numeric, aq_mn_minima numeric, aq_mn_maxima numeric, aq_si_minima numeric, aq_si_maxima numeric, aq_p_minima numeric, aq_p_maxima numeric, aq_s_minima numeric, aq_s_maxima numeric, aq_cr_minima numeric, aq_cr_maxima numeric, aq_ni_minima numeric, aq_ni_maxima numeric, aq_mo_minima numeric, aq_mo_maxima numeric, aq_v_minima numeric, aq_v_maxima numeric, dureza_01_minima numeric, dureza_01_maxima numeric, dureza_02_minima numeric, dureza_02_maxima numeric, dureza_03_minima numeric, dureza_03_maxima numeric, dureza_04_minima numeric, dureza_04_maxima numeric, dureza_05_minima numeric, dureza_05_maxima numeric, dureza_06_minima numeric, dureza_06_maxima numeric, dureza_07_minima numeric, dureza_07_maxima numeric, dureza_08_minima numeric, dureza_08_maxima numeric, dureza_09_minima numeric, dureza_09_maxima numeric, dureza_10_minima numeric, dureza_10_maxima numeric, ativo varchar(1), data_inativo date, primary key (empresa, codigo));
create table enge_grau_dificuldade (codigo numeric, descricao varchar(60), primary key (codigo));
create table coml_ambientes (empresa numeric(3), ambiente numeric, descricao varchar(60), primary key (empresa, ambiente));
create table enge_produto_tipo (codigo varchar(5), descricao varchar(60), primary key (codigo));
create table enge_produto_marca (empresa numeric(3), codigo numeric, descricao varchar(60), marca_associada numeric, primary key (empresa, codigo));
create table enge_formato (codigo numeric, nome varchar(60), pecas_caixa numeric, m2_caixas numeric, peso_bruto numeric, peso_liquido numeric, caixa_palet numeric, kg_m2 numeric, primary key (codigo));
create table enge_tamanho (codigo varchar(10), descricao varchar(60), primary key (codigo));
create table enge_produto_cor (empresa numeric(3), cor varchar(10), descricao varchar(60), ativo varchar(1), primary key (empresa, cor));
create table admm_familia_produto (empresa numeric(3), codigo numeric, nome varchar(60), codigo_barras varchar(20), conta_contabil varchar(20), pontos_fidelidade numeric, codigo_pai varchar(10), primary key (empresa, codigo));
create table admm_grupo (empresa numeric(3), codigo numeric, nome varchar(60), codigo_barra varchar(20), descricao_tabela_preco varchar(60), gerar_codigo varchar(1), ativo varchar(1), primary key (empresa, codigo));
create table admm_sub_grupo (empresa numeric(3), grupo numeric, sub_grupo varchar(3), nome varchar(60), permite_desconto varchar(1), conta_contabil varchar(20), ativo varchar(1), primary key (empresa, grupo, sub_grupo));

-- As telas travam o código destas tabelas: a linha nova chega sem ele e toma, no insert, o próximo da
-- sequência da tabela (<tabela>_seq), como um gatilho "before insert" com a sequência no Oracle.
create function numera_codigo() returns trigger language plpgsql as $$
begin
  if to_jsonb(new) ->> tg_argv[0] is null then
    new := jsonb_populate_record(new, jsonb_build_object(tg_argv[0], nextval(tg_table_name || '_seq')));
  end if;
  return new;
end $$;
do $$
declare t text[];
begin
  foreach t slice 1 in array array[['enge_aplicacao', 'codigo'], ['enge_tipo_protecao', 'codigo'], ['enge_laudo_inspecao', 'codigo'],
    ['enge_medidas', 'codigo'], ['enge_nao_conformidade', 'codigo'], ['enge_op_situacao', 'codigo'], ['enge_parada_motivo', 'codigo'],
    ['enge_defeito', 'codigo'], ['enge_solucao', 'codigo'], ['enge_acao_preventiva', 'codigo'], ['enge_disposicao', 'codigo'],
    ['enge_grau_dificuldade', 'codigo'], ['coml_ambientes', 'ambiente'], ['enge_produto_marca', 'codigo'], ['enge_formato', 'codigo']]
  loop
    execute format('create sequence %I', t[1] || '_seq');
    execute format('create trigger %I before insert on %I for each row execute function numera_codigo(%L)', t[1] || '_numera', t[1], t[2]);
  end loop;
end $$;
create table enge_colecao (codigo numeric, nome varchar(60), primary key (codigo));
create table enge_linha (colecao numeric, linha varchar(10), descricao varchar(60), primary key (colecao, linha));
create table enge_produto_tipo_estoque (tipo varchar(5), estoque numeric(4), primary key (tipo, estoque));

-- Quantidade em estoque de um produto: filial -1 todas; estoque -1 todos, -2 os de venda (estoque 1).
create or replace function f_esto_qtde(p_empresa numeric, p_filial numeric, p_estoque numeric, p_produto text) returns numeric
  language sql stable as $$
  select coalesce(sum(qtde), 0) from esto_estoque
   where empresa = p_empresa and (p_filial = -1 or filial = p_filial) and produto = p_produto
     and (p_estoque = -1 or (p_estoque = -2 and estoque = 1) or estoque = p_estoque) $$;
-- Último custo de compra do produto na filial.
create or replace function f_cust_preco_compra(p_empresa numeric, p_filial numeric, p_produto text) returns numeric
  language sql stable as $$
  select custo_medio from cust_produto_compra where empresa = p_empresa and filial = p_filial and produto = p_produto
   order by ultima_atualizacao desc nulls last limit 1 $$;

-- Relatório de contas a receber (FormRelContasReceber)
create table sist_moeda (codigo numeric(3) primary key, sigla varchar(5) not null, descricao varchar(60));
create table sist_moeda_cotacao (moeda numeric(3) not null, data date not null, valor numeric(14,6) not null, primary key (moeda, data));
create table cont_conta_banco (
  empresa numeric(3) not null, filial numeric(3) not null, codigo numeric(6) not null, nome varchar(60) not null, data_inativo date,
  primary key (empresa, filial, codigo));
create table sist_grupo_empresa (codigo numeric(4) primary key, descricao varchar(60) not null, empresa numeric(3), filial numeric(3));
create table sist_grupo_empresa_item (
  grupo_empresa numeric(4) not null, empresa numeric(3) not null, filial numeric(3) not null, empresa1 numeric(3) not null,
  filial1 numeric(3) not null, primary key (grupo_empresa, empresa, filial, empresa1, filial1));
create table cust_plano_contas (empresa numeric(3) not null, codigo numeric(8) not null, titulo varchar(60) not null, primary key (empresa, codigo));
create table crec_titulo_conta_custo (
  empresa numeric(3) not null, filial numeric(3) not null, titulo varchar(20) not null, conta_custo numeric(8) not null,
  percentual numeric(7,4), primary key (empresa, filial, titulo, conta_custo));
alter table sist_correntista add column ddd_fone varchar(3), add column fone varchar(15);
alter table coml_cliente add column baixa date, add column vendedor_externo numeric(10);
alter table coml_repres add column baixa date, add column comissao numeric(7,2);
create or replace view v_coml_cliente as
  select c.codigo, s.nome, s.fantasia, s.cpf_cnpj, s.fantasia nome_fantasia, s.cidade, s.ddd_fone, s.fone, c.baixa
    from coml_cliente c, sist_correntista s where s.codigo = c.codigo;
create or replace view v_coml_repres as
  select r.codigo, s.nome, s.fantasia, s.cpf_cnpj, s.fantasia nome_fantasia, s.ddd_fone, s.fone, r.baixa
    from coml_repres r, sist_correntista s where s.codigo = r.codigo;
-- Cidade como se mostra: "DESCRICAO - UF".
create or replace function f_sist_retorna_cidade(p_codigo numeric) returns text language sql stable as $$
  select c.descricao || coalesce(' - ' || e.sigla, '') from sist_cidade c left join sist_estado e on e.codigo = c.estado
   where c.codigo = p_codigo $$;
-- CPF (11 dígitos) ou CNPJ (14) com a sua máscara; outro texto fica como está.
create or replace function f_sist_mascara_cpf_cnpj(p_doc text) returns text language sql immutable as $$
  select case length(d)
           when 11 then substr(d,1,3)||'.'||substr(d,4,3)||'.'||substr(d,7,3)||'-'||substr(d,10,2)
           when 14 then substr(d,1,2)||'.'||substr(d,3,3)||'.'||substr(d,6,3)||'/'||substr(d,9,4)||'-'||substr(d,13,2)
           else p_doc end
    from (select regexp_replace(coalesce(p_doc, ''), '[^0-9]', '', 'g') d) x $$;
-- Valor em reais de uma unidade da moeda na data: a última cotação até a data; a moeda 1 é o real.
create or replace function f_sist_moeda_valor(p_moeda numeric, p_data date) returns numeric language sql stable as $$
  select case when p_moeda = 1 then 1 else
    (select valor from sist_moeda_cotacao where moeda = p_moeda and data <= p_data order by data desc limit 1) end $$;

-- Cadastro de produtos (008 FormProduto)
alter table enge_produto
  add column nome_popular varchar(50), add column codigo_barras varchar(15), add column marca numeric, add column cor varchar(10),
  add column unidade_compra varchar(3), add column comissao numeric(7,2), add column tolerancia numeric(7,2),
  add column observacoes varchar(500), add column conta_custo numeric(8), add column conta_contabil varchar(20),
  add column sit_trib_ipi varchar(3), add column ex_tipi varchar(3), add column exc_ibpt varchar(9), add column origem varchar(1),
  add column cfop_venda numeric(6), add column cfop_compra numeric(6), add column genero varchar(2), add column portifolio varchar(1),
  add column cadastrado_por varchar(30), add column data_cadastro date, add column login varchar(30),
  add column peso_bruto numeric(14,4), add column peso_liquido numeric(14,4), add column utiliza_peso varchar(1),
  add column bitola varchar(30), add column dimensoes varchar(20), add column largura varchar(10), add column comprimento varchar(9),
  add column fator numeric(14,4), add column polegada varchar(20), add column espessura numeric(11,2),
  add column controla_estoque varchar(1), add column local_armazenagem numeric(6), add column prazo_garantia numeric(6),
  add column qtde_pallet numeric(10), add column qtde_caixa numeric(10), add column limite_estoque_negativo numeric(14,3),
  add column comissao_embalamento numeric(14,2), add column comissao_mesa numeric(14,2), add column comissao_despenca numeric(14,2),
  add column materia_prima varchar(1), add column vende_unitario varchar(1), add column revisao varchar(20), add column posicao varchar(30),
  add column modelo varchar(20), add column desenho varchar(30), add column local_modelo numeric(6), add column grau_dificuldade numeric,
  add column atualiza_custo_ficha varchar(1), add column aplicacao varchar(2000), add column pei numeric(1), add column material numeric,
  add column colecao numeric, add column linha varchar(10), add column conjunto varchar(30), add column pecas varchar(20),
  add column dureza varchar(20), add column tonalidade varchar(3), add column altura varchar(10), add column litros varchar(20),
  add column m2 varchar(13), add column m3 varchar(15), add column tipo_embalagem varchar(2), add column embalagem_especial varchar(80),
  add column peso_estimado numeric(14,4), add column real_bruto_1 numeric(14,4), add column real_bruto_2 numeric(14,4),
  add column real_bruto_3 numeric(14,4), add column real_usinado_1 numeric(14,4), add column real_usinado_2 numeric(14,4),
  add column real_usinado_3 numeric(14,4), add column foto bytea;
create table enge_local_modelo (codigo numeric(6) primary key, descricao varchar(60) not null);
create table esto_local_armazenagem (codigo numeric(6) primary key, descricao varchar(60) not null);
create table fisc_genero (codigo varchar(2) primary key, descricao varchar(100) not null);
create table fisc_ex_tipi (codigo varchar(3) primary key, descricao varchar(100) not null);
create table fisc_sit_trib_ipi (codigo varchar(3) primary key, descricao varchar(100) not null);
create table enge_produto_mestre_conversao (
  empresa numeric(3) not null, produto varchar(20) not null, unidade varchar(3) not null, fator numeric(14,6),
  primary key (empresa, produto, unidade),
  foreign key (empresa, produto) references enge_produto on delete cascade);
create table enge_produto_certificado (
  empresa numeric(3) not null, produto varchar(20) not null, certificado varchar(30) not null, descricao varchar(100),
  validade date, primary key (empresa, produto, certificado),
  foreign key (empresa, produto) references enge_produto on delete cascade);
create table enge_produto_similar (
  empresa numeric(3) not null, produto varchar(20) not null, produto_similar varchar(20) not null, primary key (empresa, produto, produto_similar),
  foreign key (empresa, produto) references enge_produto on delete cascade);
create table enge_produto_agregado (
  empresa numeric(3) not null, produto varchar(20) not null, agregado varchar(20) not null, qtde numeric(14,3),
  primary key (empresa, produto, agregado),
  foreign key (empresa, produto) references enge_produto on delete cascade);

-- Pacote pkgBelvebex: código de barras EAN-13 de um grupo de produtos, 789 + empresa (3) + sequência (6)
-- + dígito, a sequência tirada de pkgbelvebex.codigo_barras_seq, um número novo a cada chamada;
-- p_mensagem diz por que não houve código.
create sequence pkgbelvebex.codigo_barras_seq;
create or replace function pkgbelvebex.codigo_barras_ean(p_empresa numeric, p_filial numeric, out p_codigo_barras text, out p_mensagem text)
  language plpgsql as $$
declare
  v_base text := '789' || lpad(p_empresa::text, 3, '0');
  v_seq numeric := nextval('pkgbelvebex.codigo_barras_seq');
begin
  if v_seq > 999999 then
    p_mensagem := 'Não há mais códigos de barras livres para a empresa ' || p_empresa || '.';
    return;
  end if;
  v_base := v_base || lpad(v_seq::text, 6, '0');
  p_codigo_barras := v_base || ((10 - (select sum(substr(v_base, i, 1)::int * case when i % 2 = 0 then 3 else 1 end)
                                          from generate_series(1, 12) i) % 10) % 10)::text;
end $$;

-- Multinível (FormMultiCalculo): cada representante tem o seu patrocinador; o plano do mês é o de maior
-- venda mínima que as suas vendas alcançam, e paga, por nível da rede, a sua percentagem do recebido.
alter table coml_repres add column patrocinador numeric(10) references coml_repres;
create table coml_multi_plano (
  empresa numeric(3) not null, filial numeric(3) not null, codigo numeric(4) not null, descricao varchar(60) not null,
  venda_minima numeric(14,2) not null, primary key (empresa, filial, codigo));
create table coml_multi_plano_nivel (
  empresa numeric(3) not null, filial numeric(3) not null, plano numeric(4) not null, nivel numeric(2) not null,
  perc_comissao numeric(7,2) not null, primary key (empresa, filial, plano, nivel),
  foreign key (empresa, filial, plano) references coml_multi_plano);
create table coml_multi_plano_competencia (
  empresa numeric(3) not null, filial numeric(3) not null, repres numeric(10) not null, competencia date not null,
  plano numeric(4) not null, titulo_gerado varchar(1) default 'N', primary key (empresa, filial, repres, competencia));
create table coml_multi_plano_comissao (
  empresa numeric(3) not null, filial numeric(3) not null, repres numeric(10) not null, titulo varchar(20) not null,
  pedido numeric(10), emissao_titulo date, data_baixa date, competencia date not null, plano numeric(4), nivel numeric(2) not null,
  valor_recebido numeric(14,2), valor_base numeric(14,2), perc_comissao numeric(7,2), valor_comissao numeric(14,2),
  titulo_comissao numeric(10), gerar_titulo varchar(1) default 'N', titulo_comissao_gerado varchar(1) default 'N',
  primary key (empresa, filial, competencia, titulo, nivel));
-- Contas a pagar: um título com pagamentos não se apaga.
create table cpag_titulo (
  empresa numeric(3) not null, filial numeric(3) not null, titulo numeric(10) not null, fornecedor numeric(10),
  emissao date, vencto date, valor_titulo numeric(14,2), saldo numeric(14,2), situacao numeric(2), historico varchar(200),
  primary key (empresa, filial, titulo));
create table cpag_titulo_pagto (
  empresa numeric(3) not null, filial numeric(3) not null, titulo numeric(10) not null, data date not null, valor numeric(14,2),
  foreign key (empresa, filial, titulo) references cpag_titulo);
create or replace function f_sist_nome_correntista(p_empresa numeric, p_codigo numeric) returns text language sql stable as $$
  select nome from sist_correntista where codigo = p_codigo $$;

-- Planos da competência ('dd/mm/yyyy'), das vendas do mês por representante. 4: já calculada; 2: o mês
-- não tem vendas; 3: nenhuma venda do mês tem representante.
create or replace function p_coml_multi_plano_competencia(p_empresa numeric, p_filial numeric, p_competencia text, out p_retorno numeric)
  language plpgsql as $$
declare
  v_inicio date := to_date(p_competencia, 'dd/mm/yyyy');
  v_pedidos numeric;
  v_com_repres numeric;
begin
  if exists (select 1 from coml_multi_plano_competencia where empresa = p_empresa and filial = p_filial and competencia = v_inicio) then
    p_retorno := 4; return;
  end if;
  select count(*), count(p.repres) into v_pedidos, v_com_repres from coml_pedido p
   where p.empresa = p_empresa and p.filial = p_filial and p.data_sistema >= v_inicio and p.data_sistema < add_months(v_inicio, 1);
  if v_pedidos = 0 then
    p_retorno := 2; return;
  end if;
  if v_com_repres = 0 then
    p_retorno := 3; return;
  end if;
  insert into coml_multi_plano_competencia (empresa, filial, repres, competencia, plano)
    select p_empresa, p_filial, v.repres, v_inicio, m.codigo
      from (select p.repres, sum(i.valor_item) valor from coml_pedido p, coml_pedido_itens i
             where p.empresa = p_empresa and p.filial = p_filial and p.repres is not null
               and p.data_sistema >= v_inicio and p.data_sistema < add_months(v_inicio, 1)
               and i.empresa = p.empresa and i.filial = p.filial and i.pedido = p.pedido
             group by p.repres) v,
           coml_multi_plano m
     where m.empresa = p_empresa and m.filial = p_filial
       and m.venda_minima = (select max(venda_minima) from coml_multi_plano
                              where empresa = p_empresa and filial = p_filial and venda_minima <= v.valor);
  p_retorno := 0;
end $$;

-- Comissões da competência: cada título recebido no mês paga ao seu representante (nível 1) e aos
-- patrocinadores acima dele (níveis 2, 3...) a percentagem do nível no plano de cada um. 2: já calculadas.
create or replace function p_coml_multi_plano_comissao(p_empresa numeric, p_filial numeric, p_competencia text, out p_retorno numeric)
  language plpgsql as $$
declare
  v_inicio date := to_date(p_competencia, 'dd/mm/yyyy');
begin
  if exists (select 1 from coml_multi_plano_comissao where empresa = p_empresa and filial = p_filial and competencia = v_inicio) then
    p_retorno := 2; return;
  end if;
  insert into coml_multi_plano_comissao (empresa, filial, repres, titulo, pedido, emissao_titulo, data_baixa, competencia,
                                         plano, nivel, valor_recebido, valor_base, perc_comissao, valor_comissao)
    with recursive rede (titulo, repres, nivel) as (
      select t.titulo, t.repres, 1 from crec_titulo t
       where t.empresa = p_empresa and t.filial = p_filial and t.repres is not null
         and t.data_pagto >= v_inicio and t.data_pagto < add_months(v_inicio, 1)
      union all
      select r.titulo, c.patrocinador, r.nivel + 1 from rede r, coml_repres c
       where c.codigo = r.repres and c.patrocinador is not null
         and r.nivel < (select max(nivel) from coml_multi_plano_nivel where empresa = p_empresa and filial = p_filial))
    select t.empresa, t.filial, r.repres, t.titulo, t.pedido, t.emissao, t.data_pagto, v_inicio, p.plano, r.nivel,
           t.valor_titulo - coalesce(t.saldo, 0), t.valor_titulo - coalesce(t.saldo, 0), n.perc_comissao,
           round((t.valor_titulo - coalesce(t.saldo, 0)) * n.perc_comissao / 100, 2)
      from rede r, crec_titulo t, coml_multi_plano_competencia p, coml_multi_plano_nivel n
     where t.empresa = p_empresa and t.filial = p_filial and t.titulo = r.titulo
       and p.empresa = t.empresa and p.filial = t.filial and p.repres = r.repres and p.competencia = v_inicio
       and n.empresa = p.empresa and n.filial = p.filial and n.plano = p.plano and n.nivel = r.nivel;
  p_retorno := 0;
end $$;

-- Títulos a pagar das comissões marcadas (gerar_titulo 'S') da competência: um por representante,
-- com vencimento p_vencimento ('dd/mm/yyyy'). 2: erro, nada fica gravado.
create or replace function p_coml_multi_plano_tit_com(p_empresa numeric, p_filial numeric, p_competencia text, p_vencimento text,
                                                      out p_retorno numeric)
  language plpgsql as $$
declare
  v_inicio date := to_date(p_competencia, 'dd/mm/yyyy');
  v_titulo numeric;
  r record;
begin
  for r in select repres, sum(valor_comissao) valor from coml_multi_plano_comissao
            where empresa = p_empresa and filial = p_filial and competencia = v_inicio
              and gerar_titulo = 'S' and titulo_comissao_gerado = 'N'
            group by repres order by repres loop
    select coalesce(max(titulo), 0) + 1 into v_titulo from cpag_titulo where empresa = p_empresa and filial = p_filial;
    insert into cpag_titulo (empresa, filial, titulo, fornecedor, emissao, vencto, valor_titulo, saldo, situacao, historico)
      values (p_empresa, p_filial, v_titulo, r.repres, current_date, to_date(p_vencimento, 'dd/mm/yyyy'), r.valor, r.valor, 0,
              'Comissão multinível ' || to_char(v_inicio, 'mm/yyyy'));
    update coml_multi_plano_comissao set titulo_comissao = v_titulo, titulo_comissao_gerado = 'S'
     where empresa = p_empresa and filial = p_filial and competencia = v_inicio and repres = r.repres
       and gerar_titulo = 'S' and titulo_comissao_gerado = 'N';
    update coml_multi_plano_competencia set titulo_gerado = 'S'
     where empresa = p_empresa and filial = p_filial and competencia = v_inicio and repres = r.repres;
  end loop;
  p_retorno := 0;
exception when others then
  p_retorno := 2;
end $$;
