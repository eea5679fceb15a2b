-- Captions_VLX.MDB: screen captions, one table per language (LanguageExtension).
CREATE TABLE tbl_FRA_BEL (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_FRA_FRA (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_NDL_BEL (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_NDL_NDL (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_ENG_GBR (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_DEU_DEU (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_ESP_ESP (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_ITA_ITA (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_POLONAIS (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_TCHEQUE (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_RUSSE (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_ESP_CAT (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_POR_POR (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_NORVEGIEN (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_SUEDOIS (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_DANOIS (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_FINNOIS (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_FRA_CAN (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
CREATE TABLE tbl_TURQUE (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
