-- Trad400.mdb: translations of articles and texts (Trad300 dataset).
CREATE TABLE tbl_Traductions (
  tOrigine VARCHAR(1) COLLATE NOCASE NOT NULL,
  tCle VARCHAR(255) COLLATE NOCASE NOT NULL,
  bDejaTraite BIT,
  tLangue1 VARCHAR(255) COLLATE NOCASE,
  tLangue2 VARCHAR(255) COLLATE NOCASE,
  tLangue3 VARCHAR(255) COLLATE NOCASE,
  tLangue4 VARCHAR(255) COLLATE NOCASE,
  PRIMARY KEY (tOrigine, tCle)
);
