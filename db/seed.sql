-- Evrevo: a small seed, loaded by db/setup.sh right after db/schema.sql.
--
-- Restaurant '1001' ("Cantina Boa Mesa", CNPJ 12.345.678/0001-90). Its bloqueio_restaurante
-- is '0', the vendor's block: the program runs only where it is '1', and nothing here sets it.
-- Dates are relative to the day the seed is loaded (CURDATE()), so "today" screens show data.
--
-- Orders in delivery_a (restaurant 1001):
--   1001-0001  status 0 (waiting)    koomer  Maria Souza   (11) 98888-0001  cash, change for 100
--   1001-0002  status 0 (waiting)    link    Joao Pereira  (11) 97777-0002  card
--   1001-0003  status 2 (preparing)  koomer  Ana Lima      (11) 96666-0003  on-line, pick-up
--   1001-0004  status 4 (delivering) link    Carlos Mendes (11) 95555-0004  cash, change for 50
--   1001-0005  status 5 (finished)   koomer  Maria Souza   (11) 98888-0001  cash, 2.00 cashback

SET NAMES utf8mb4;

-- ===========================================================================================
-- QueroMais (the till)
-- ===========================================================================================
USE QueroMais;

INSERT INTO empresa (id_empresa, razao_social, proxima_comanda)
VALUES (1, 'Cantina Boa Mesa Ltda', 1);

-- Same ids as evrevo_evrevo.produto (add-ons, ids 501+, are not here).
INSERT INTO produto (id_produto, descricao_produto, um, porta_saida, id_familia, valor_produto) VALUES
  (1, 'X-Burger',          'UN', 'COZINHA', 1, 25.00),
  (2, 'X-Salada',          'UN', 'COZINHA', 1, 28.00),
  (3, 'Pizza Calabresa',   'UN', 'COZINHA', 2, 55.00),
  (4, 'Refrigerante Lata', 'UN', 'BAR',     3,  6.00),
  (5, 'Suco de Laranja',   'UN', 'BAR',     3,  9.00);

-- ===========================================================================================
-- evrevo_evrevo (the portal; banco_app sees the same rows through its views)
-- ===========================================================================================
USE evrevo_evrevo;

INSERT INTO empresa (id_empresa, nome_empresa, valor_mensagem, versao_gestor)
VALUES (1, 'Evrevo', 0.25, 1);

INSERT INTO restaurante (
  id_restaurante, nome_fantasia_restaurante, razao_social_restaurante, cnpj_restaurante,
  endereco_restaurante, bairro_restaurante, cidade_restaurante, uf_restaurante,
  telefone_restaurante, email_restaurante, senha_restaurante,
  bloqueio_restaurante, status_restaurante, qtde_vias_koomer, chave_pix,
  abre_1_dom, fecha_1_dom, abre_2_dom, fecha_2_dom,
  abre_1_seg, fecha_1_seg, abre_2_seg, fecha_2_seg,
  abre_1_ter, fecha_1_ter, abre_2_ter, fecha_2_ter,
  abre_1_qua, fecha_1_qua, abre_2_qua, fecha_2_qua,
  abre_1_qui, fecha_1_qui, abre_2_qui, fecha_2_qui,
  abre_1_sex, fecha_1_sex, abre_2_sex, fecha_2_sex,
  abre_1_sab, fecha_1_sab, abre_2_sab, fecha_2_sab)
VALUES (
  '1001', 'Cantina Boa Mesa', 'Cantina Boa Mesa Ltda', '12.345.678/0001-90',
  'Rua das Flores, 100', 'Centro', 'São Paulo', 'SP',
  '(11) 3333-4444', 'contato@boamesa.example', '1234',
  '0', '0', 1, '',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00',
  '11:00', '15:00', '18:00', '23:00');

INSERT INTO familia (id_familia, descricao_familia, aparecer_app, id_restaurante) VALUES
  (1, 'Lanches', 'S', '1001'),
  (2, 'Pizzas',  'S', '1001'),
  (3, 'Bebidas', 'S', '1001');

INSERT INTO categoria_opcao (id_categoria, descricao_categoria, id_restaurante) VALUES
  (1, 'Adicionais de lanche', '1001'),
  (2, 'Bordas de pizza',      '1001');

INSERT INTO produto (id_produto, nome_produto, descricao_produto, valor_produto, id_familia, id_restaurante, venda_pausada_produto) VALUES
  (1, 'X-Burger',          'Pão, hambúrguer e queijo',          25.00, 1, '1001', 'N'),
  (2, 'X-Salada',          'Pão, hambúrguer, queijo e salada',  28.00, 1, '1001', 'N'),
  (3, 'Pizza Calabresa',   'Calabresa, cebola e mussarela',     55.00, 2, '1001', 'N'),
  (4, 'Refrigerante Lata', 'Lata 350 ml',                        6.00, 3, '1001', 'N'),
  (5, 'Suco de Laranja',   'Copo 500 ml',                        9.00, 3, '1001', 'S');

INSERT INTO produto_adicional (id_adicional, descricao_adicional, valor_adicional, id_categoria, id_restaurante, venda_pausada) VALUES
  (501, 'Bacon',             4.00, 1, '1001', 'N'),
  (502, 'Queijo extra',      3.00, 1, '1001', 'S'),
  (503, 'Borda de catupiry', 8.00, 2, '1001', 'N');

INSERT INTO tp_cartao (id_tp_cartao, id_restaurante, descricao_tp_cartao) VALUES
  (1, '1001', 'Visa Crédito'),
  (2, '1001', 'Mastercard Débito');

-- Only Maria has an e-mail and a push token. Carlos lives in another city (not counted by
-- frm_cad_divulgacao for São Paulo).
INSERT INTO cliente (id_cliente, nome_cliente, telefone_cliente, email_cliente, cpf_cliente,
  endereco_cliente, numero_cliente, complemento_cliente, bairro_cliente, cidade_cliente, uf_cliente,
  token_push, meus_creditos, credito_acumulado, primeiro_pedido) VALUES
  (1, 'Maria Souza',   '(11) 98888-0001', 'cliente@cliente.example', '',
   'Rua das Acácias', '45', 'Apto 12', 'Jardim Paulista', 'São Paulo', 'SP',
   'token-push-maria-0001', 3.30, 3.30, 'Nao'),
  (2, 'Joao Pereira',  '(11) 97777-0002', '', '',
   'Avenida Brasil', '1500', '', 'Centro', 'São Paulo', 'SP',
   '', 0.00, 0.00, 'Sim'),
  (3, 'Ana Lima',      '(11) 96666-0003', '', '',
   'Rua Bela Vista', '8', 'Casa 2', 'Vila Mariana', 'São Paulo', 'SP',
   '', 0.00, 0.00, 'Sim'),
  (4, 'Carlos Mendes', '(11) 95555-0004', '', '',
   'Rua do Comércio', '300', '', 'Centro', 'Osasco', 'SP',
   '', 0.00, 0.00, 'Sim');

INSERT INTO delivery_a (chave_unica, id_restaurante, id_cliente, nome_cliente, telefone_cliente,
  endereco_cliente, numero_cliente, complemento_cliente, bairro_cliente, cidade_cliente,
  data_emissao, horario_pedido, observacao, emitir_cupom, cpf_cupom, status_pagamento,
  descricao_tp_cartao, cliente_retira, subtotal_pedido, valor_taxa_entrega, credito_usado,
  total_pedido, troco_para, status_pedido, origem_pedido, horario_aceite_recusa,
  horario_despacho, pedido_baixado) VALUES
  ('1001-0001', '1001', 1, 'Maria Souza', '(11) 98888-0001',
   'Rua das Acácias', '45', 'Apto 12', 'Jardim Paulista', 'São Paulo',
   CURDATE(), '19:10:00', 'Tocar o interfone', '0', '', '0',
   '', 'N', 70.00, 5.00, 0.00,
   75.00, 100.00, '0', 'koomer', '',
   '', 'Nao'),
  ('1001-0002', '1001', 2, 'Joao Pereira', '(11) 97777-0002',
   'Avenida Brasil', '1500', '', 'Centro', 'São Paulo',
   CURDATE(), '19:20:00', '', '1', '123.456.789-00', '1',
   'Visa Crédito', 'N', 63.00, 7.00, 0.00,
   70.00, 0.00, '0', 'link', '',
   '', 'Nao'),
  ('1001-0003', '1001', 3, 'Ana Lima', '(11) 96666-0003',
   'Rua Bela Vista', '8', 'Casa 2', 'Vila Mariana', 'São Paulo',
   CURDATE(), '18:45:00', '', '0', '', '2',
   '', 'S', 37.00, 0.00, 0.00,
   37.00, 0.00, '2', 'koomer', DATE_FORMAT(CURDATE(), '%Y/%m/%d'),
   '', 'Nao'),
  ('1001-0004', '1001', 4, 'Carlos Mendes', '(11) 95555-0004',
   'Rua do Comércio', '300', '', 'Centro', 'Osasco',
   CURDATE(), '18:30:00', 'Sem talheres', '0', '', '0',
   '', 'N', 31.00, 5.00, 0.00,
   36.00, 50.00, '4', 'link', DATE_FORMAT(CURDATE(), '%Y/%m/%d'),
   DATE_FORMAT(CURDATE(), '%Y/%m/%d'), 'Nao'),
  ('1001-0005', '1001', 1, 'Maria Souza', '(11) 98888-0001',
   'Rua das Acácias', '45', 'Apto 12', 'Jardim Paulista', 'São Paulo',
   CURDATE(), '12:15:00', '', '0', '', '0',
   '', 'N', 55.00, 5.00, 2.00,
   58.00, 0.00, '5', 'koomer', DATE_FORMAT(CURDATE(), '%Y/%m/%d'),
   DATE_FORMAT(CURDATE(), '%Y/%m/%d'), 'Sim');

-- Lines: posicao "n00" is a main item, "n01".. its add-ons. Add-on lines carry the add-on id
-- (501+) as id_produto.
INSERT INTO delivery_b (chave_unica, id_restaurante, posicao, id_produto, nome_produto, quantidade, valor_unitario, valor_total, observacao_produto) VALUES
  ('1001-0001', '1001', '100',   1, 'X-Burger',          2, 25.00, 50.00, 'Sem cebola'),
  ('1001-0001', '1001', '101', 501, 'Bacon',             2,  4.00,  8.00, ''),
  ('1001-0001', '1001', '200',   4, 'Refrigerante Lata', 2,  6.00, 12.00, ''),
  ('1001-0002', '1001', '100',   3, 'Pizza Calabresa',   1, 55.00, 55.00, ''),
  ('1001-0002', '1001', '101', 503, 'Borda de catupiry', 1,  8.00,  8.00, ''),
  ('1001-0003', '1001', '100',   2, 'X-Salada',          1, 28.00, 28.00, ''),
  ('1001-0003', '1001', '200',   5, 'Suco de Laranja',   1,  9.00,  9.00, 'Sem gelo'),
  ('1001-0004', '1001', '100',   1, 'X-Burger',          1, 25.00, 25.00, ''),
  ('1001-0004', '1001', '200',   4, 'Refrigerante Lata', 1,  6.00,  6.00, ''),
  ('1001-0005', '1001', '100',   3, 'Pizza Calabresa',   1, 55.00, 55.00, '');

INSERT INTO favorito (id_favorito, id_cliente, id_restaurante) VALUES (1, 1, '1001');

INSERT INTO obs_cliente (id_obs_cliente, telefone_cliente, nome_cliente, data, id_restaurante, observacao) VALUES
  (1, '(11) 98888-0001', 'Maria Souza', CURDATE() - INTERVAL 5 DAY, '1001', 'Entregar pelo portão lateral.');

-- Joao already has a row (finishing his link order updates it); Carlos has none (finishing his
-- link order inserts one).
INSERT INTO meus_pedidos (id_meus_pedidos, telefone_cliente, nome_cliente, data_ultimo_pedido, valor_ultimo_pedido, valor_total_pedido, qtde_pedidos, id_restaurante) VALUES
  (1, '(11) 97777-0002', 'Joao Pereira',  CURDATE() - INTERVAL 3 DAY,  70.00, 140.00, 2, '1001'),
  (2, '(11) 94444-0006', 'Beatriz Costa', CURDATE() - INTERVAL 20 DAY, 42.50,  42.50, 1, '1001');

INSERT INTO promocao (id_promocao, data_solicitacao, id_restaurante, id_produto, nome_produto, valor_original, valor_promocao, aprovado, data_validade, status) VALUES
  (1, CURDATE() - INTERVAL 2 DAY, '1001', 1, 'X-Burger', 25.00, 21.90, '1', CURDATE() + INTERVAL 30 DAY, '1');

INSERT INTO divulgacao (id_divulgacao, data_solicitacao, id_restaurante, nome_restaurante, mensagem, valor, status, data_agendada, tipo, aprovado) VALUES
  (1, CURDATE() - INTERVAL 1 DAY, '1001', 'Cantina Boa Mesa', 'Terça do X-Burger: 15% de desconto.', 0.25, '0', CURDATE() + INTERVAL 2 DAY, '0', '0');

INSERT INTO avaliacao (id_avaliacao, data_avaliacao, nome_cliente, nota, comentario, id_restaurante) VALUES
  (1, CURDATE() - INTERVAL 1 DAY, 'Maria Souza',  5, 'Lanche ótimo e chegou quente.', '1001'),
  (2, CURDATE() - INTERVAL 4 DAY, 'Joao Pereira', 4, 'Pizza boa, entrega demorou um pouco.', '1001');

-- Courier service: the restaurant is enabled (same CNPJ) and two couriers are on duty.
INSERT INTO tbl_empresa (empresa_id, empresa_razao_social, empresa_nome_fantasia, empresa_cnpj, empresa_telefone, empresa_status) VALUES
  (1, 'Cantina Boa Mesa Ltda', 'Cantina Boa Mesa', '12.345.678/0001-90', '(11) 3333-4444', '1');

INSERT INTO tbl_motoboy (motoboy_id, motoboy_nome, motoboy_telefone, trabalhando_motoboy, device_motoboy, token_push) VALUES
  (1, 'Pedro Alves',   '(11) 91111-0001', '1', 'device-motoboy-0001', 'token-push-motoboy-0001'),
  (2, 'Lucas Ribeiro', '(11) 92222-0002', '1', 'device-motoboy-0002', 'token-push-motoboy-0002');
