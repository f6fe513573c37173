-- Evrevo: databases, tables and views.
--
-- One MariaDB stands for the three servers the program names:
--   QueroMais      (localhost, root/root, ADO slot Conexao)        the restaurant's own till
--   evrevo_evrevo  (www.servidor.example, usuario_app, ADO ConexaoK / ConexaoKL) the order portal
--   banco_app      (db.empresa.example, usuario_app, MySql.Data `caminho`)
-- banco_app holds no data of its own: each of its tables is a simple view of the
-- evrevo_evrevo table of the same name, so what one connection writes the other reads.
-- Simple views (SELECT * FROM one table) stay updatable and insertable.
--
-- Loading this file drops and recreates the three databases: db/setup.sh loads it, then
-- db/seed.sql.
--
-- Typing rules, from how src/*.vb reads each column:
--   * flags compared with "0"/"1"/"N"/"S"/"Sim"/"Nao" are VARCHAR;
--   * money is DECIMAL(10,2);
--   * opening hours (abre_/fecha_ x 1/2 x dom..sab) are TIME;
--   * columns read with MySqlDataReader.GetString(n) are NOT NULL (GetString throws on NULL),
--     with a default where the code's INSERT leaves them out;
--   * columns the code fills with '' in an INSERT are VARCHAR (strict mode refuses '' in a
--     number or a date).

SET NAMES utf8mb4;

DROP DATABASE IF EXISTS banco_app;
DROP DATABASE IF EXISTS evrevo_evrevo;
DROP DATABASE IF EXISTS QueroMais;

-- ===========================================================================================
-- QueroMais: the till (frm_abertura.Consulta_Aceite.vb bt_aceitar_Click)
-- ===========================================================================================
CREATE DATABASE QueroMais CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE QueroMais;

-- "Select * from empresa" -> proxima_comanda (next slip number, padded to 9 digits by the code);
-- "update empresa set proxima_comanda = 'N'".
CREATE TABLE empresa (
  id_empresa        INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  razao_social      VARCHAR(100) NOT NULL DEFAULT '',
  proxima_comanda   INT NOT NULL DEFAULT 1
) ENGINE=InnoDB;

-- "Select * from produto where id_produto = ?" -> um, porta_saida, id_familia.
-- The ids match evrevo_evrevo.produto.id_produto (the id on the order lines).
CREATE TABLE produto (
  id_produto        INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  descricao_produto VARCHAR(100) NOT NULL DEFAULT '',
  um                VARCHAR(10)  NOT NULL DEFAULT 'UN',
  porta_saida       VARCHAR(50)  NOT NULL DEFAULT '',
  id_familia        INT NOT NULL DEFAULT 0,
  valor_produto     DECIMAL(10,2) NOT NULL DEFAULT 0
) ENGINE=InnoDB;

-- insert into delivery(telefone, valor, pago, id_usuario_atendente, id_usuario_motoboy,
--   horario_pedido, status_acompanhamento, status_pago_motoboy, valor_taxa, id_comanda,
--   id_entrega, maquina_cartao, troco_para, observacao, status_retirada, nome_cliente,
--   id_fornecedor, razao_social, forma_pgto, txt_endereco_retira, txt_bairro_retira,
--   cmb_bairro_retira, txt_taxa_retira, chave_unica)
-- id_usuario_motoboy, id_entrega, maquina_cartao, troco_para, id_fornecedor get '' there.
CREATE TABLE delivery (
  id_delivery            INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  telefone               VARCHAR(30)  NOT NULL DEFAULT '',
  valor                  DECIMAL(10,2) NOT NULL DEFAULT 0,
  pago                   VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  id_usuario_atendente   VARCHAR(30)  NOT NULL DEFAULT '',
  id_usuario_motoboy     VARCHAR(30)  NOT NULL DEFAULT '',
  horario_pedido         TIME NULL,
  status_acompanhamento  VARCHAR(20)  NOT NULL DEFAULT '',
  status_pago_motoboy    VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  valor_taxa             DECIMAL(10,2) NOT NULL DEFAULT 0,
  id_comanda             VARCHAR(20)  NOT NULL DEFAULT '',
  id_entrega             VARCHAR(20)  NOT NULL DEFAULT '',
  maquina_cartao         VARCHAR(30)  NOT NULL DEFAULT '',
  troco_para             VARCHAR(20)  NOT NULL DEFAULT '',
  observacao             VARCHAR(500) NOT NULL DEFAULT '',
  status_retirada        VARCHAR(5)   NOT NULL DEFAULT '',
  nome_cliente           VARCHAR(100) NOT NULL DEFAULT '',
  id_fornecedor          VARCHAR(20)  NOT NULL DEFAULT '',
  razao_social           VARCHAR(100) NOT NULL DEFAULT '',
  forma_pgto             VARCHAR(30)  NOT NULL DEFAULT '',
  txt_endereco_retira    VARCHAR(150) NOT NULL DEFAULT '',
  txt_bairro_retira      VARCHAR(100) NOT NULL DEFAULT '',
  cmb_bairro_retira      VARCHAR(100) NOT NULL DEFAULT '',
  txt_taxa_retira        VARCHAR(20)  NOT NULL DEFAULT '0',
  chave_unica            VARCHAR(50)  NOT NULL DEFAULT '',
  KEY ix_delivery_chave (chave_unica),
  KEY ix_delivery_comanda (id_comanda)
) ENGINE=InnoDB;

-- insert into comanda_b_temp (id_referencia, id_usuario, quantidade, id_produto, observacao,
--   data_emissao, pago, impresso, valor_unitario, valor_total, baixa_estoque, um, id_caixa,
--   descricao_produto, id_comanda, codigo_barras, porta_saida, pedido_app, id_mesa, horario_lcto,
--   cliente_retira, id_familia, turno, imp_compl, status_compl, id_fornecedor, razao_social,
--   taxa_servico, viagem)
-- id_caixa, codigo_barras, id_mesa, turno, imp_compl, id_fornecedor, razao_social get ''.
-- valor_unitario is a Double divided on the client (e.g. 25/3): DECIMAL rounds it.
CREATE TABLE comanda_b_temp (
  id_comanda_b      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_referencia     VARCHAR(30)  NOT NULL DEFAULT '',
  id_usuario        VARCHAR(30)  NOT NULL DEFAULT '',
  quantidade        DECIMAL(10,3) NOT NULL DEFAULT 0,
  id_produto        INT NOT NULL DEFAULT 0,
  observacao        VARCHAR(500) NOT NULL DEFAULT '',
  data_emissao      DATE NULL,
  pago              VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  impresso          VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  valor_unitario    DECIMAL(10,2) NOT NULL DEFAULT 0,
  valor_total       DECIMAL(10,2) NOT NULL DEFAULT 0,
  baixa_estoque     VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  um                VARCHAR(10)  NOT NULL DEFAULT '',
  id_caixa          VARCHAR(20)  NOT NULL DEFAULT '',
  descricao_produto VARCHAR(150) NOT NULL DEFAULT '',
  id_comanda        VARCHAR(20)  NOT NULL DEFAULT '',
  codigo_barras     VARCHAR(50)  NOT NULL DEFAULT '',
  porta_saida       VARCHAR(50)  NOT NULL DEFAULT '',
  pedido_app        VARCHAR(5)   NOT NULL DEFAULT '',
  id_mesa           VARCHAR(20)  NOT NULL DEFAULT '',
  horario_lcto      TIME NULL,
  cliente_retira    VARCHAR(5)   NOT NULL DEFAULT '',
  id_familia        VARCHAR(20)  NOT NULL DEFAULT '',
  turno             VARCHAR(20)  NOT NULL DEFAULT '',
  imp_compl         VARCHAR(20)  NOT NULL DEFAULT '',
  status_compl      VARCHAR(5)   NOT NULL DEFAULT '',
  id_fornecedor     VARCHAR(20)  NOT NULL DEFAULT '',
  razao_social      VARCHAR(100) NOT NULL DEFAULT '',
  taxa_servico      VARCHAR(5)   NOT NULL DEFAULT '',
  viagem            VARCHAR(5)   NOT NULL DEFAULT '',
  KEY ix_comanda_b_comanda (id_comanda)
) ENGINE=InnoDB;

-- ===========================================================================================
-- evrevo_evrevo: the order portal (ADO ConexaoK, and ConexaoKL for the courier tables)
-- ===========================================================================================
CREATE DATABASE evrevo_evrevo CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE evrevo_evrevo;

-- "Select * from empresa" -> valor_mensagem (price of one message), versao_gestor (must equal 1,
-- the version built into frm_abertura, or the program starts the updater and ends).
CREATE TABLE empresa (
  id_empresa      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nome_empresa    VARCHAR(100) NOT NULL DEFAULT '',
  valor_mensagem  DECIMAL(10,2) NOT NULL DEFAULT 0,
  versao_gestor   INT NOT NULL DEFAULT 1
) ENGINE=InnoDB;

-- bloqueio_restaurante: the vendor's block; the program runs only where it is '1'.
-- status_restaurante: '0' closed, '1' open.
CREATE TABLE restaurante (
  id_restaurante             VARCHAR(20)  NOT NULL PRIMARY KEY,
  nome_fantasia_restaurante  VARCHAR(100) NOT NULL DEFAULT '',
  razao_social_restaurante   VARCHAR(100) NOT NULL DEFAULT '',
  cnpj_restaurante           VARCHAR(20)  NOT NULL DEFAULT '',
  endereco_restaurante       VARCHAR(150) NOT NULL DEFAULT '',
  bairro_restaurante         VARCHAR(100) NOT NULL DEFAULT '',
  cidade_restaurante         VARCHAR(100) NOT NULL DEFAULT '',
  uf_restaurante             VARCHAR(2)   NOT NULL DEFAULT '',
  telefone_restaurante       VARCHAR(30)  NOT NULL DEFAULT '',
  email_restaurante          VARCHAR(150) NOT NULL DEFAULT '',
  senha_restaurante          VARCHAR(50)  NOT NULL DEFAULT '',
  bloqueio_restaurante       VARCHAR(1)   NOT NULL DEFAULT '0',
  status_restaurante         VARCHAR(1)   NOT NULL DEFAULT '0',
  qtde_vias_koomer           INT NOT NULL DEFAULT 1,
  chave_pix                  VARCHAR(100) NOT NULL DEFAULT '',
  abre_1_dom  TIME NOT NULL DEFAULT '00:00:00', fecha_1_dom TIME NOT NULL DEFAULT '00:00:00',
  abre_2_dom  TIME NOT NULL DEFAULT '00:00:00', fecha_2_dom TIME NOT NULL DEFAULT '00:00:00',
  abre_1_seg  TIME NOT NULL DEFAULT '00:00:00', fecha_1_seg TIME NOT NULL DEFAULT '00:00:00',
  abre_2_seg  TIME NOT NULL DEFAULT '00:00:00', fecha_2_seg TIME NOT NULL DEFAULT '00:00:00',
  abre_1_ter  TIME NOT NULL DEFAULT '00:00:00', fecha_1_ter TIME NOT NULL DEFAULT '00:00:00',
  abre_2_ter  TIME NOT NULL DEFAULT '00:00:00', fecha_2_ter TIME NOT NULL DEFAULT '00:00:00',
  abre_1_qua  TIME NOT NULL DEFAULT '00:00:00', fecha_1_qua TIME NOT NULL DEFAULT '00:00:00',
  abre_2_qua  TIME NOT NULL DEFAULT '00:00:00', fecha_2_qua TIME NOT NULL DEFAULT '00:00:00',
  abre_1_qui  TIME NOT NULL DEFAULT '00:00:00', fecha_1_qui TIME NOT NULL DEFAULT '00:00:00',
  abre_2_qui  TIME NOT NULL DEFAULT '00:00:00', fecha_2_qui TIME NOT NULL DEFAULT '00:00:00',
  abre_1_sex  TIME NOT NULL DEFAULT '00:00:00', fecha_1_sex TIME NOT NULL DEFAULT '00:00:00',
  abre_2_sex  TIME NOT NULL DEFAULT '00:00:00', fecha_2_sex TIME NOT NULL DEFAULT '00:00:00',
  abre_1_sab  TIME NOT NULL DEFAULT '00:00:00', fecha_1_sab TIME NOT NULL DEFAULT '00:00:00',
  abre_2_sab  TIME NOT NULL DEFAULT '00:00:00', fecha_2_sab TIME NOT NULL DEFAULT '00:00:00'
) ENGINE=InnoDB;

-- App customers. Looked up by telefone_cliente (push token, e-mail, cashback);
-- frm_cad_divulgacao counts them by cidade_cliente and token_push <> ''.
-- bt_finalizar writes meus_creditos / credito_acumulado as '3.5' text and primeiro_pedido 'Nao'.
CREATE TABLE cliente (
  id_cliente           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nome_cliente         VARCHAR(100) NOT NULL DEFAULT '',
  telefone_cliente     VARCHAR(30)  NOT NULL DEFAULT '',
  email_cliente        VARCHAR(150) NOT NULL DEFAULT '',
  cpf_cliente          VARCHAR(20)  NOT NULL DEFAULT '',
  endereco_cliente     VARCHAR(150) NOT NULL DEFAULT '',
  numero_cliente       VARCHAR(20)  NOT NULL DEFAULT '',
  complemento_cliente  VARCHAR(100) NOT NULL DEFAULT '',
  bairro_cliente       VARCHAR(100) NOT NULL DEFAULT '',
  cidade_cliente       VARCHAR(100) NOT NULL DEFAULT '',
  uf_cliente           VARCHAR(2)   NOT NULL DEFAULT '',
  token_push           VARCHAR(255) NOT NULL DEFAULT '',
  meus_creditos        DECIMAL(10,2) NOT NULL DEFAULT 0,
  credito_acumulado    DECIMAL(10,2) NOT NULL DEFAULT 0,
  primeiro_pedido      VARCHAR(5)   NOT NULL DEFAULT 'Sim',
  KEY ix_cliente_telefone (telefone_cliente),
  KEY ix_cliente_cidade (cidade_cliente)
) ENGINE=InnoDB;

-- Order header. status_pedido: '0' waiting, '1' refused, '2'/'3' preparing, '4' out for
-- delivery, '5' finished. status_pagamento: '0' cash, '1' card, '2' on-line.
-- emitir_cupom '0'/'1'; cliente_retira 'N'/'S'; origem_pedido 'koomer', 'link', ...
-- horario_aceite_recusa / horario_despacho are written as Format(Now, "yyyy/MM/dd") text.
-- data_emissao is read with Format(.Value, "dd/MM/yyyy") through MySql.Data (MySqlDateTime);
-- horario_pedido with CDate(.ToString()).
CREATE TABLE delivery_a (
  chave_unica            VARCHAR(50)  NOT NULL PRIMARY KEY,
  id_restaurante         VARCHAR(20)  NOT NULL DEFAULT '',
  id_cliente             INT NOT NULL DEFAULT 0,
  nome_cliente           VARCHAR(100) NOT NULL DEFAULT '',
  telefone_cliente       VARCHAR(30)  NOT NULL DEFAULT '',
  endereco_cliente       VARCHAR(150) NOT NULL DEFAULT '',
  numero_cliente         VARCHAR(20)  NOT NULL DEFAULT '',
  complemento_cliente    VARCHAR(100) NOT NULL DEFAULT '',
  bairro_cliente         VARCHAR(100) NOT NULL DEFAULT '',
  cidade_cliente         VARCHAR(100) NOT NULL DEFAULT '',
  data_emissao           DATE NOT NULL DEFAULT (CURDATE()),
  horario_pedido         TIME NOT NULL DEFAULT '00:00:00',
  observacao             VARCHAR(500) NOT NULL DEFAULT '',
  emitir_cupom           VARCHAR(1)   NOT NULL DEFAULT '0',
  cpf_cupom              VARCHAR(20)  NOT NULL DEFAULT '',
  status_pagamento       VARCHAR(1)   NOT NULL DEFAULT '0',
  descricao_tp_cartao    VARCHAR(50)  NOT NULL DEFAULT '',
  cliente_retira         VARCHAR(1)   NOT NULL DEFAULT 'N',
  subtotal_pedido        DECIMAL(10,2) NOT NULL DEFAULT 0,
  valor_taxa_entrega     DECIMAL(10,2) NOT NULL DEFAULT 0,
  credito_usado          DECIMAL(10,2) NOT NULL DEFAULT 0,
  total_pedido           DECIMAL(10,2) NOT NULL DEFAULT 0,
  troco_para             DECIMAL(10,2) NOT NULL DEFAULT 0,
  status_pedido          VARCHAR(1)   NOT NULL DEFAULT '0',
  origem_pedido          VARCHAR(20)  NOT NULL DEFAULT '',
  horario_aceite_recusa  VARCHAR(20)  NOT NULL DEFAULT '',
  horario_despacho       VARCHAR(20)  NOT NULL DEFAULT '',
  pedido_baixado         VARCHAR(5)   NOT NULL DEFAULT 'Nao',
  KEY ix_delivery_a_rest_status (id_restaurante, status_pedido),
  KEY ix_delivery_a_telefone (telefone_cliente),
  KEY ix_delivery_a_data (data_emissao)
) ENGINE=InnoDB;

-- Order lines: "Select quantidade, nome_produto, valor_total, id_produto, observacao_produto,
-- posicao ... order by posicao", all read with GetString. posicao: characters 2-3 "00" mark a
-- main item ("100", "200"), anything else an add-on of the item before it ("101", "102").
CREATE TABLE delivery_b (
  id_delivery_b       INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  chave_unica         VARCHAR(50)  NOT NULL,
  id_restaurante      VARCHAR(20)  NOT NULL DEFAULT '',
  posicao             VARCHAR(10)  NOT NULL DEFAULT '100',
  id_produto          INT NOT NULL DEFAULT 0,
  nome_produto        VARCHAR(150) NOT NULL DEFAULT '',
  quantidade          INT NOT NULL DEFAULT 1,
  valor_unitario      DECIMAL(10,2) NOT NULL DEFAULT 0,
  valor_total         DECIMAL(10,2) NOT NULL DEFAULT 0,
  observacao_produto  VARCHAR(500) NOT NULL DEFAULT '',
  KEY ix_delivery_b_chave (chave_unica, posicao)
) ENGINE=InnoDB;

-- Notes about a customer (cad_observacao_clientes): data written as 'yyyy/MM/dd' and read
-- back through ADO with Format(.Value, "dd/MM/yyyy").
CREATE TABLE obs_cliente (
  id_obs_cliente    INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  telefone_cliente  VARCHAR(30)  NOT NULL DEFAULT '',
  nome_cliente      VARCHAR(100) NOT NULL DEFAULT '',
  data              DATE NOT NULL DEFAULT (CURDATE()),
  id_restaurante    VARCHAR(20)  NOT NULL DEFAULT '',
  observacao        VARCHAR(500) NOT NULL DEFAULT '',
  KEY ix_obs_cliente_telefone (telefone_cliente)
) ENGINE=InnoDB;

-- A customer's favourite restaurants (the heart on the order panel).
CREATE TABLE favorito (
  id_favorito     INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_cliente      INT NOT NULL DEFAULT 0,
  id_restaurante  VARCHAR(20) NOT NULL DEFAULT '',
  KEY ix_favorito (id_cliente, id_restaurante)
) ENGINE=InnoDB;

-- insert into log_comercio(id_restaurante, data, historico, nome_restaurante);
-- data as 'yyyy/MM/dd'.
CREATE TABLE log_comercio (
  id_log            INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_restaurante    VARCHAR(20)  NOT NULL DEFAULT '',
  data              DATE NOT NULL DEFAULT (CURDATE()),
  historico         VARCHAR(500) NOT NULL DEFAULT '',
  nome_restaurante  VARCHAR(100) NOT NULL DEFAULT '',
  KEY ix_log_comercio_rest (id_restaurante)
) ENGINE=InnoDB;

-- Menu families (frm_pesq_familia: id_familia, descricao_familia, aparecer_app via GetString).
CREATE TABLE familia (
  id_familia         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  descricao_familia  VARCHAR(100) NOT NULL DEFAULT '',
  aparecer_app       VARCHAR(1)   NOT NULL DEFAULT 'S',
  id_restaurante     VARCHAR(20)  NOT NULL DEFAULT '',
  KEY ix_familia_rest (id_restaurante)
) ENGINE=InnoDB;

-- Option categories for add-ons (frm_pesq_categoria_opcao).
CREATE TABLE categoria_opcao (
  id_categoria         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  descricao_categoria  VARCHAR(100) NOT NULL DEFAULT '',
  id_restaurante       VARCHAR(20)  NOT NULL DEFAULT '',
  KEY ix_categoria_opcao_rest (id_restaurante)
) ENGINE=InnoDB;

-- The restaurant's menu. venda_pausada_produto: 'N' on sale, 'S' paused (pausar_produto).
CREATE TABLE produto (
  id_produto             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  nome_produto           VARCHAR(150) NOT NULL DEFAULT '',
  descricao_produto      VARCHAR(500) NOT NULL DEFAULT '',
  valor_produto          DECIMAL(10,2) NOT NULL DEFAULT 0,
  id_familia             INT NOT NULL DEFAULT 0,
  id_restaurante         VARCHAR(20)  NOT NULL DEFAULT '',
  venda_pausada_produto  VARCHAR(1)   NOT NULL DEFAULT 'N',
  KEY ix_produto_rest (id_restaurante, nome_produto)
) ENGINE=InnoDB;

-- Add-ons. venda_pausada: 'N' on sale, 'S' paused (frm_pausar_adicionais, read with GetString).
CREATE TABLE produto_adicional (
  id_adicional         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  descricao_adicional  VARCHAR(150) NOT NULL DEFAULT '',
  valor_adicional      DECIMAL(10,2) NOT NULL DEFAULT 0,
  id_categoria         INT NOT NULL DEFAULT 0,
  id_restaurante       VARCHAR(20)  NOT NULL DEFAULT '',
  venda_pausada        VARCHAR(1)   NOT NULL DEFAULT 'N',
  KEY ix_produto_adicional_rest (id_restaurante, descricao_adicional)
) ENGINE=InnoDB;

-- Card types a restaurant accepts: insert into tp_cartao (id_restaurante, descricao_tp_cartao).
CREATE TABLE tp_cartao (
  id_tp_cartao         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_restaurante       VARCHAR(20) NOT NULL DEFAULT '',
  descricao_tp_cartao  VARCHAR(30) NOT NULL DEFAULT '',
  KEY ix_tp_cartao_rest (id_restaurante)
) ENGINE=InnoDB;

-- Per-restaurant summary of 'link' customers (bt_finalizar inserts/updates it;
-- frm_pesq_meus_clientes reads every column with GetString).
CREATE TABLE meus_pedidos (
  id_meus_pedidos      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  telefone_cliente     VARCHAR(30)  NOT NULL DEFAULT '',
  nome_cliente         VARCHAR(100) NOT NULL DEFAULT '',
  data_ultimo_pedido   DATE NOT NULL DEFAULT (CURDATE()),
  valor_ultimo_pedido  DECIMAL(10,2) NOT NULL DEFAULT 0,
  valor_total_pedido   DECIMAL(10,2) NOT NULL DEFAULT 0,
  qtde_pedidos         INT NOT NULL DEFAULT 0,
  id_restaurante       VARCHAR(20)  NOT NULL DEFAULT '',
  KEY ix_meus_pedidos (id_restaurante, telefone_cliente)
) ENGINE=InnoDB;

-- Paid announcements (frm_cad_divulgacao inserts with status '0' and aprovado '0';
-- frm_pesq_divulgacao reads every column with GetString). tipo: '0' push, '1' own customers,
-- '2' whole city.
CREATE TABLE divulgacao (
  id_divulgacao     INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  data_solicitacao  DATE NOT NULL DEFAULT (CURDATE()),
  id_restaurante    VARCHAR(20)  NOT NULL DEFAULT '',
  nome_restaurante  VARCHAR(100) NOT NULL DEFAULT '',
  mensagem          VARCHAR(1000) NOT NULL DEFAULT '',
  valor             DECIMAL(10,2) NOT NULL DEFAULT 0,
  status            VARCHAR(1)   NOT NULL DEFAULT '0',
  data_agendada     DATE NOT NULL DEFAULT (CURDATE()),
  tipo              VARCHAR(1)   NOT NULL DEFAULT '0',
  aprovado          VARCHAR(1)   NOT NULL DEFAULT '0',
  KEY ix_divulgacao_rest (id_restaurante)
) ENGINE=InnoDB;

-- Promotions (frm_pesq_minhas_promocoes reads every column with GetString).
CREATE TABLE promocao (
  id_promocao       INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  data_solicitacao  DATE NOT NULL DEFAULT (CURDATE()),
  id_restaurante    VARCHAR(20)  NOT NULL DEFAULT '',
  id_produto        INT NOT NULL DEFAULT 0,
  nome_produto      VARCHAR(150) NOT NULL DEFAULT '',
  valor_original    DECIMAL(10,2) NOT NULL DEFAULT 0,
  valor_promocao    DECIMAL(10,2) NOT NULL DEFAULT 0,
  aprovado          VARCHAR(1)   NOT NULL DEFAULT '0',
  data_validade     DATE NOT NULL DEFAULT (CURDATE()),
  status            VARCHAR(1)   NOT NULL DEFAULT '0',
  KEY ix_promocao_rest (id_restaurante)
) ENGINE=InnoDB;

-- Customer reviews (frm_pesq_avaliacao).
CREATE TABLE avaliacao (
  id_avaliacao    INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  data_avaliacao  DATE NOT NULL DEFAULT (CURDATE()),
  nome_cliente    VARCHAR(100) NOT NULL DEFAULT '',
  nota            INT NOT NULL DEFAULT 0,
  comentario      VARCHAR(1000) NOT NULL DEFAULT '',
  id_restaurante  VARCHAR(20)  NOT NULL DEFAULT '',
  KEY ix_avaliacao_rest (id_restaurante)
) ENGINE=InnoDB;

-- ---- The courier service (frm_cad_chamar_motoboy, ADO ConexaoKL) --------------------------

-- Companies enabled for the courier service, found by empresa_cnpj = restaurante.cnpj_restaurante.
CREATE TABLE tbl_empresa (
  empresa_id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  empresa_razao_social   VARCHAR(100) NOT NULL DEFAULT '',
  empresa_nome_fantasia  VARCHAR(100) NOT NULL DEFAULT '',
  empresa_cnpj           VARCHAR(20)  NOT NULL DEFAULT '',
  empresa_telefone       VARCHAR(30)  NOT NULL DEFAULT '',
  empresa_status         VARCHAR(1)   NOT NULL DEFAULT '1',
  KEY ix_tbl_empresa_cnpj (empresa_cnpj)
) ENGINE=InnoDB;

-- insert into tbl_cliente(cliente_razao_social, ..., cliente_id_empresa): every value is quoted
-- text ('' for most, '0' for cliente_numero).
CREATE TABLE tbl_cliente (
  cliente_id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cliente_razao_social   VARCHAR(150) NOT NULL DEFAULT '',
  cliente_nome_fantasia  VARCHAR(150) NOT NULL DEFAULT '',
  cliente_cnpj           VARCHAR(20)  NOT NULL DEFAULT '',
  cliente_ie             VARCHAR(20)  NOT NULL DEFAULT '',
  cliente_logradouro     VARCHAR(200) NOT NULL DEFAULT '',
  cliente_numero         VARCHAR(20)  NOT NULL DEFAULT '',
  cliente_bairro         VARCHAR(100) NOT NULL DEFAULT '',
  cliente_cidade         VARCHAR(100) NOT NULL DEFAULT '',
  cliente_uf             VARCHAR(2)   NOT NULL DEFAULT '',
  cliente_telefone       VARCHAR(30)  NOT NULL DEFAULT '',
  cliente_celular        VARCHAR(30)  NOT NULL DEFAULT '',
  cliente_email          VARCHAR(150) NOT NULL DEFAULT '',
  cliente_senha          VARCHAR(100) NOT NULL DEFAULT '',
  cliente_status         VARCHAR(1)   NOT NULL DEFAULT '1',
  cliente_id_empresa     INT NOT NULL DEFAULT 0,
  KEY ix_tbl_cliente_empresa (cliente_id_empresa)
) ENGINE=InnoDB;

-- A courier call. The column servico_endereço_entrega really has a cedilla.
-- servico_km_distancia, servico_valor_servico and servico_valor_liquido_servico receive VB
-- Doubles turned into text with the current culture and no Replace (e.g. '8,5' under pt-BR),
-- so they are VARCHAR: a DECIMAL would refuse the comma in strict mode.
CREATE TABLE tbl_servico (
  servico_id                     INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  servico_empresa_id             INT NOT NULL DEFAULT 0,
  servico_cliente_id             INT NOT NULL DEFAULT 0,
  servico_motoboy_id             INT NOT NULL DEFAULT 0,
  servico_data_hora_chamada      DATETIME NULL,
  `servico_endereço_entrega`     VARCHAR(300) NOT NULL DEFAULT '',
  servico_km_distancia           VARCHAR(20)  NOT NULL DEFAULT '0',
  servico_valor_servico          VARCHAR(20)  NOT NULL DEFAULT '0',
  servico_valor_liquido_servico  VARCHAR(20)  NOT NULL DEFAULT '0',
  servico_detalhes               VARCHAR(500) NOT NULL DEFAULT '',
  servico_aceito                 INT NOT NULL DEFAULT 0,
  servico_coletado               INT NOT NULL DEFAULT 0,
  servico_entregue               INT NOT NULL DEFAULT 0,
  servico_recebido               INT NOT NULL DEFAULT 0,
  servico_pago                   INT NOT NULL DEFAULT 0,
  servico_observacao_cliente     VARCHAR(500) NOT NULL DEFAULT '',
  servico_observacao_motoboy     VARCHAR(500) NOT NULL DEFAULT '',
  servico_finalizado             INT NOT NULL DEFAULT 0,
  servico_array_motoboy          VARCHAR(500) NOT NULL DEFAULT '',
  KEY ix_tbl_servico_empresa (servico_empresa_id)
) ENGINE=InnoDB;

-- Couriers: trabalhando_motoboy '1' means on duty; device_motoboy <> '' picks who gets a push.
CREATE TABLE tbl_motoboy (
  motoboy_id           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  motoboy_nome         VARCHAR(100) NOT NULL DEFAULT '',
  motoboy_telefone     VARCHAR(30)  NOT NULL DEFAULT '',
  trabalhando_motoboy  VARCHAR(1)   NOT NULL DEFAULT '0',
  device_motoboy       VARCHAR(255) NOT NULL DEFAULT '',
  token_push           VARCHAR(255) NOT NULL DEFAULT ''
) ENGINE=InnoDB;

-- ===========================================================================================
-- banco_app: the same data, seen through MySql.Data (string `caminho`)
-- ===========================================================================================
CREATE DATABASE banco_app CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

CREATE VIEW banco_app.empresa           AS SELECT * FROM evrevo_evrevo.empresa;
CREATE VIEW banco_app.restaurante       AS SELECT * FROM evrevo_evrevo.restaurante;
CREATE VIEW banco_app.cliente           AS SELECT * FROM evrevo_evrevo.cliente;
CREATE VIEW banco_app.delivery_a        AS SELECT * FROM evrevo_evrevo.delivery_a;
CREATE VIEW banco_app.delivery_b        AS SELECT * FROM evrevo_evrevo.delivery_b;
CREATE VIEW banco_app.obs_cliente       AS SELECT * FROM evrevo_evrevo.obs_cliente;
CREATE VIEW banco_app.favorito          AS SELECT * FROM evrevo_evrevo.favorito;
CREATE VIEW banco_app.log_comercio      AS SELECT * FROM evrevo_evrevo.log_comercio;
CREATE VIEW banco_app.familia           AS SELECT * FROM evrevo_evrevo.familia;
CREATE VIEW banco_app.categoria_opcao   AS SELECT * FROM evrevo_evrevo.categoria_opcao;
CREATE VIEW banco_app.produto           AS SELECT * FROM evrevo_evrevo.produto;
CREATE VIEW banco_app.produto_adicional AS SELECT * FROM evrevo_evrevo.produto_adicional;
CREATE VIEW banco_app.tp_cartao         AS SELECT * FROM evrevo_evrevo.tp_cartao;
CREATE VIEW banco_app.meus_pedidos      AS SELECT * FROM evrevo_evrevo.meus_pedidos;
CREATE VIEW banco_app.divulgacao        AS SELECT * FROM evrevo_evrevo.divulgacao;
CREATE VIEW banco_app.promocao          AS SELECT * FROM evrevo_evrevo.promocao;
CREATE VIEW banco_app.avaliacao         AS SELECT * FROM evrevo_evrevo.avaliacao;
CREATE VIEW banco_app.tbl_empresa       AS SELECT * FROM evrevo_evrevo.tbl_empresa;
CREATE VIEW banco_app.tbl_cliente       AS SELECT * FROM evrevo_evrevo.tbl_cliente;
CREATE VIEW banco_app.tbl_servico       AS SELECT * FROM evrevo_evrevo.tbl_servico;
CREATE VIEW banco_app.tbl_motoboy       AS SELECT * FROM evrevo_evrevo.tbl_motoboy;
