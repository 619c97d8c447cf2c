-- Test data for 007: products (one service), prices and costs, payment conditions, an order with
-- items and titles for a client and a representative.
delete from coml_arquivo_ecf; delete from coml_cupom_forma_pagto; delete from coml_cupom_itens; delete from coml_cupom;
delete from coml_pedido_titulo; delete from coml_pedido_itens; delete from coml_pedido; delete from coml_nota;
delete from coml_cupom_cond_pagto_det; delete from coml_cupom_cond_pagto; delete from coml_condicoes_pagto;
delete from cust_produto_compra; delete from cust_produto_venda; delete from enge_produto; delete from fisc_classificacao_fiscal;
delete from coml_cliente; delete from coml_repres; delete from sist_correntista;
insert into fisc_classificacao_fiscal values (10, '8471.30.12', 'Computadores'), (20, '4901.99.00', 'Livros');
insert into enge_produto values
  (1, 'P001', 'CADERNO ÁLGEBRA', 'UN', 'CAPA DURA', null, 0, 10, 'P'),
  (1, 'P002', 'LIVRO AÇÃO & REAÇÃO', 'PC', null, null, 60, 20, 'P'),
  (1, 'S001', 'INSTALAÇÃO', 'UN', null, null, 0, 10, 'S');
insert into cust_produto_venda values (1, 1, 'P001', 999, 12.5), (1, 1, 'P002', null, 0.9), (1, 1, 'S001', 999, 50);
insert into cust_produto_compra values
  (1, 1, 'P001', 7.1234, to_date('01012026','ddmmyyyy')), (1, 1, 'P001', 8.5, to_date('01062026','ddmmyyyy')),
  (1, 1, 'P002', 0.25, to_date('01062026','ddmmyyyy'));
insert into coml_cupom_cond_pagto values
  (1, 1, 1, 'A VISTA', 'D', 'V', null, 'S', 100, 'N', 'N', 'N', 'N'),
  (1, 1, 2, 'CARTAO 30 DIAS', 'C', 'P', 'C', 'S', 0, 'S', 'S', 'S', 'S');
insert into coml_cupom_cond_pagto_det values (1, 1, 7, 'PARCELADO 3X', 10, '30/60/90', 0, 2, 5, 10, 3, 2, 'S', 'A');
insert into coml_condicoes_pagto values (1, 3, '30/60/90', 2);
insert into sist_correntista values (500, 'JOSÉ DA SILVA', 'ZE', '12345678909'), (900, 'MARIA VENDAS', 'MARIA', '98765432100');
insert into coml_cliente values (500);
insert into coml_repres values (900);
insert into coml_pedido (empresa, filial, pedido, cliente, repres, obs, desconto, condicao_pagto)
  values (1, 1, 1001, 500, 900, 'ENTREGAR NA PORTARIA', 1.5, 3);
insert into coml_pedido_itens values (1, 1, 1001, 'P001', 2, 12.5, 25), (1, 1, 1001, 'P002', 2.5, 0.9, 2.25), (1, 1, 1001, 'S001', 1, 50, 50);
insert into coml_pedido_titulo values
  (1, 1, 1001, 10, to_date('15012027','ddmmyyyy'), 3), (1, 1, 1001, 10, to_date('15022027','ddmmyyyy'), 3),
  (1, 1, 1001, 5.75, to_date('15032027','ddmmyyyy'), 3);
