-- Df_NewKeys.mdb: template of C:\VLX_Captions\NewKeys_<machine>.mdb, the captions not found.
CREATE TABLE tbl_FRA_BEL (
  tRefTraduction VARCHAR(255) COLLATE NOCASE NOT NULL,
  tFonctionLogiciel VARCHAR(255) COLLATE NOCASE,
  tTraduction TEXT COLLATE NOCASE,
  daIntroduction DATETIME,
  PRIMARY KEY (tRefTraduction)
);
