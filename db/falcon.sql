-- Falcon's database: the registration tables of the plug-in's forms, a sample layer table with
-- its lookup tables, and the users. Load with: mysql falcon < db/falcon.sql
SET NAMES utf8mb4;

DROP TABLE IF EXISTS `cnf_layer_dsh`, `cnf_layer_criterions`, `cnf_layer_rules_det`, `cnf_layer_rules`, `cnf_layer`,
                     `postes`, `tipo_poste`, `material`, `usuarios`;

CREATE TABLE `usuarios` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `login` VARCHAR(60) NOT NULL COMMENT 'Login',
  `nome` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Nome',
  `vd_backcolor` VARCHAR(40) NOT NULL DEFAULT 'White' COMMENT 'Cor de fundo do visualizador',
  `vd_font_name` VARCHAR(60) NOT NULL DEFAULT 'Arial' COMMENT 'Fonte do visualizador',
  `vd_selectioncolor` VARCHAR(20) NOT NULL DEFAULT '4278190335' COMMENT 'Cor TGIS da seleção',
  `vd_selectionoutlineonly` TINYINT NOT NULL DEFAULT 0 COMMENT 'Seleção só no contorno (1)',
  `vd_seleciontransparency` INT NOT NULL DEFAULT 50 COMMENT 'Transparência da seleção',
  `vd_selectionwidth` INT NOT NULL DEFAULT 100 COMMENT 'Largura da seleção',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`), UNIQUE KEY (`login`)
) COMMENT = 'Cadastro de Usuários';

CREATE TABLE `cnf_layer` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `descricao` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Descrição',
  `table_layer` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Tabela da camada',
  `geometria` VARCHAR(20) NULL COMMENT 'Tipo de geometria',
  `ordem` INT NOT NULL DEFAULT 0 COMMENT 'Ordem de desenho',
  `padrao` TINYINT NOT NULL DEFAULT 0 COMMENT 'Camada padrão',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Camadas';

CREATE TABLE `cnf_layer_rules` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `id_cnf_layer` INT NOT NULL DEFAULT 0 COMMENT 'Camada',
  `descricao` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Descrição',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Regras das Camadas';

CREATE TABLE `cnf_layer_rules_det` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `id_cnf_layer_rules` INT NOT NULL COMMENT 'Regra',
  `ds_cnf_layer_rules` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Descrição da regra',
  `column_name` VARCHAR(255) NOT NULL COMMENT 'Coluna',
  `operador` VARCHAR(2) NOT NULL COMMENT 'Operador',
  `id_column_name` VARCHAR(255) NOT NULL COMMENT 'Valor',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`)
) COMMENT = 'Condições das Regras das Camadas';

CREATE TABLE `cnf_layer_criterions` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `id_cnf_layer` INT NOT NULL DEFAULT 0 COMMENT 'Camada',
  `filter` TEXT NULL COMMENT 'Filtro',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Critérios das Camadas';

CREATE TABLE `cnf_layer_dsh` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `id_cnf_layer` INT NOT NULL DEFAULT 0 COMMENT 'Camada',
  `id_cnf_layer_rules` INT NOT NULL DEFAULT 0 COMMENT 'Regra',
  `minscale` DECIMAL(19,2) NOT NULL DEFAULT 0 COMMENT 'Escala mínima',
  `maxscale` DECIMAL(19,2) NOT NULL DEFAULT 100 COMMENT 'Escala máxima',
  `minzoom` DECIMAL(19,2) NOT NULL DEFAULT 0 COMMENT 'Zoom mínimo',
  `maxzoom` DECIMAL(19,2) NOT NULL DEFAULT 100 COMMENT 'Zoom máximo',
  `ln_color` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS da área',
  `ln_style` VARCHAR(20) NULL COMMENT 'Estilo da linha',
  `ln_pattern` VARCHAR(20) NULL COMMENT 'Padrão da área',
  `ln_outlinecolor` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS do contorno',
  `ln_outlinestyle` VARCHAR(20) NULL COMMENT 'Estilo do contorno',
  `ln_outlinepattern` VARCHAR(20) NULL COMMENT 'Padrão do contorno',
  `ln_smartsize` INT NOT NULL DEFAULT -1 COMMENT 'Tamanho inteligente',
  `ln_width` INT NOT NULL DEFAULT -2 COMMENT 'Largura da linha',
  `lb_field` VARCHAR(64) NULL COMMENT 'Campo do rótulo',
  `lb_color` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS do rótulo',
  `lb_position` VARCHAR(20) NULL COMMENT 'Posição do rótulo',
  `lb_alignment` VARCHAR(20) NULL COMMENT 'Alinhamento do rótulo',
  `lb_outlinecolor` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS do contorno do rótulo',
  `lb_outlinestyle` VARCHAR(20) NULL COMMENT 'Estilo do contorno do rótulo',
  `lb_font_name` VARCHAR(60) NULL COMMENT 'Fonte do rótulo',
  `lb_fontcolor` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS da fonte',
  `lb_font_size` INT NOT NULL DEFAULT 12 COMMENT 'Tamanho da fonte',
  `lb_allocator` TINYINT NOT NULL DEFAULT 1 COMMENT 'Alocador de rótulos',
  `lb_visible` TINYINT NOT NULL DEFAULT 1 COMMENT 'Rótulo visível',
  `mk_size` INT NOT NULL DEFAULT 100 COMMENT 'Tamanho do marcador',
  `mk_outlinewidth` INT NOT NULL DEFAULT 1 COMMENT 'Largura do contorno do marcador',
  `mk_color` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS do marcador',
  `mk_outlinecolor` BIGINT UNSIGNED NOT NULL DEFAULT 4294967295 COMMENT 'Cor TGIS do contorno do marcador',
  `visible` TINYINT NOT NULL DEFAULT 1 COMMENT 'Visível',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL COMMENT 'Data de cadastro',
  `dt_movimentacao` DATETIME NULL COMMENT 'Data da última movimentação',
  `ds_usuario` VARCHAR(60) NULL COMMENT 'Usuário da última movimentação',
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Simbologia das Camadas';

-- Lookup tables of the sample layer.
CREATE TABLE `tipo_poste` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `descricao` VARCHAR(255) NOT NULL COMMENT 'Descrição',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL, `dt_movimentacao` DATETIME NULL, `ds_usuario` VARCHAR(60) NULL,
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Tipos de Poste';

CREATE TABLE `material` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `descricao` VARCHAR(255) NOT NULL COMMENT 'Descrição',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL, `dt_movimentacao` DATETIME NULL, `ds_usuario` VARCHAR(60) NULL,
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Materiais';

-- The sample layer: id_municipio points at no table.
CREATE TABLE `postes` (
  `id` INT NOT NULL AUTO_INCREMENT COMMENT 'Código',
  `id_tipo_poste` INT NOT NULL COMMENT 'Tipo de poste',
  `id_material` INT NOT NULL COMMENT 'Material',
  `id_municipio` INT NULL COMMENT 'Município',
  `texto` VARCHAR(60) NULL COMMENT 'Texto do rótulo',
  `altura` DECIMAL(10,2) NULL COMMENT 'Altura (m)',
  `instalado_em` DATE NULL COMMENT 'Data de instalação',
  `ativo` TINYINT NOT NULL DEFAULT 1 COMMENT 'Ativo',
  `dt_cadastro` DATETIME NULL, `dt_movimentacao` DATETIME NULL, `ds_usuario` VARCHAR(60) NULL,
  PRIMARY KEY (`id`)
) COMMENT = 'Cadastro de Postes';

INSERT INTO `usuarios` (`login`, `nome`, `vd_backcolor`, `vd_font_name`, `vd_selectioncolor`, `vd_selectionoutlineonly`, `vd_seleciontransparency`, `vd_selectionwidth`, `dt_cadastro`, `dt_movimentacao`, `ds_usuario`)
VALUES ('admin', 'Administrador', 'LightYellow', 'Arial', '4294901760', 1, 40, 120, NOW(), NOW(), 'admin');

INSERT INTO `tipo_poste` (`descricao`, `ativo`, `dt_cadastro`) VALUES ('Circular', 1, NOW()), ('Duplo T', 1, NOW()), ('Quadrado', 0, NOW());
INSERT INTO `material` (`descricao`, `ativo`, `dt_cadastro`) VALUES ('Concreto', 1, NOW()), ('Madeira', 1, NOW()), ('Aço', 1, NOW());
INSERT INTO `postes` (`id_tipo_poste`, `id_material`, `id_municipio`, `texto`, `altura`, `instalado_em`, `dt_cadastro`)
VALUES (1, 1, 1, 'P-001', 11.00, '2020-03-01', NOW()), (2, 2, 1, 'P-002', 9.50, '2021-07-15', NOW());

INSERT INTO `cnf_layer` (`descricao`, `table_layer`, `geometria`, `ordem`, `ativo`, `dt_cadastro`, `dt_movimentacao`, `ds_usuario`)
VALUES ('Postes', 'postes', 'Ponto', 1, 1, NOW(), NOW(), 'admin'),
       ('Tipos De Poste', 'tipo_poste', 'Ponto', 2, 1, NOW(), NOW(), 'admin'),
       ('Materiais', 'material', 'Ponto', 3, 1, NOW(), NOW(), 'admin');
