-- ERP data for 003: states, cities, clients with their price table, products and prices, titles
-- (one paid, one open) and a web order the ERP has already taken up (situacao 2).
delete from coml_pedido_online_itens; delete from coml_pedido_online; delete from crec_titulo;
delete from cust_produto_venda; delete from cust_produto_compra; delete from enge_produto;
delete from coml_cliente; delete from coml_repres; delete from sist_correntista; delete from sist_cidade; delete from sist_estado;
insert into sist_estado (codigo, pais, descricao, sigla) values (35, 1, 'SÃO PAULO', 'SP'), (41, 1, 'PARANÁ', 'PR');
insert into sist_cidade (codigo, descricao, estado) values (3550308, 'SÃO PAULO', 35), (4106902, 'CURITIBA', 41);
insert into sist_correntista (codigo, nome, cpf_cnpj, cidade) values (500, 'JOSÉ D''ÁVILA', '12345678909', 4106902), (501, 'ANA LIMA', '98765432100', 3550308);
insert into coml_cliente (codigo, tabela_preco) values (500, 7), (501, null);
insert into enge_produto (empresa, produto, desc_produto, unidade_uso, data_inativo, tipo_produto) values
  (1, 'P001', 'CADERNO', 'UN', null, 'P'), (1, 'P002', 'LÁPIS', 'CX', to_date('01012026','ddmmyyyy'), 'P'), (1, 'S001', 'FRETE', 'UN', null, 'S');
insert into cust_produto_venda values (1, 1, 'P001', 7, 12.5), (1, 1, 'P002', null, 3.25), (1, 1, 'S001', 7, 0);
insert into crec_titulo (empresa, filial, titulo, cliente, emissao, vencto, valor_titulo, saldo, data_pagto) values
  (1, 1, '1001-1', 500, to_date('01112026','ddmmyyyy'), to_date('01122026','ddmmyyyy'), 100, 0, to_date('30112026','ddmmyyyy')),
  (1, 1, '1001-2', 500, to_date('01112026','ddmmyyyy'), to_date('01012027','ddmmyyyy'), 100, 100, null);
insert into coml_pedido_online (empresa, pedido, origem, situacao) values (1, 900, 'W', 2);
