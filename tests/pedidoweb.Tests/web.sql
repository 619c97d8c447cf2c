-- Web shop data for 003: two orders to pull (status 4 and 8) with items, one already integrated
-- (status 2) and one the ERP took up (900).
use taltavex1;
delete from pedidos; delete from pedidos_itens; delete from usuarios; delete from produtos; delete from estados; delete from cidades;
delete from clientes; delete from tabela_precos; delete from tabela_clientes; delete from titulos;
insert into usuarios values ('maria', 900), ('joao', 901);
insert into produtos (idproduto, nm_produto) values ('P001', 'CADERNO UNIVERSITÁRIO 10 MATÉRIAS'), ('P002', null);
insert into pedidos values
  (1001, 1, '2026-12-10', 500, '3', 'OC-77', '30/60', 4, 'Entregar de manhã', 'maria', null),
  (1002, 1, '2026-12-11', 501, null, null, null, 8, null, 'joao', '2026-12-20'),
  (1003, 1, '2026-12-01', 500, '1', null, null, 2, null, 'maria', null),
  (900, 1, '2026-11-01', 500, '1', null, null, 8, null, 'maria', null);
insert into pedidos_itens (iditem, idempresa, idpedido, idproduto, un, qt, vlr_unit, vl_total, per_desc) values
  (1, 1, 1001, 'p001', 'UN', 2, 12.5, 25, 0), (2, 1, 1001, 'P002', 'CX', 1.5, 3.25, 4.88, 5),
  (3, 1, 1002, 'P001', 'UN', 10, 12.5, 125, null), (4, 1, 1003, 'P001', 'UN', 1, 12.5, 12.5, 0);
