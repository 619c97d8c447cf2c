-- The plainest data a program needs to start: a company, a branch, a user, the OPAF server on this machine.
insert into sist_empresa (empresa, filial, fantasia, razao_social, cnpj) values (1, 1, 'BELVEBEX MATRIZ', 'BELVEBEX LTDA', '12345678000195');
insert into sist_usuario (codigo, login, nome, senha) values (1, 'SUPORTE', 'Suporte', 'suporte');
insert into sist_empresa_usuario (empresa, filial, usuario) values (1, 1, 1);
insert into sist_parametro (empresa, filial, parametro, valor) values (1, 1, 959, '127.0.0.1');
insert into sist_programas (codigo, descricao) values (1, 'Belvebex');
