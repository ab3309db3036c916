CREATE TABLE IF NOT EXISTS pinfoitems (
  pii_piseq INT NOT NULL,
  pii_attr VARCHAR(100) NOT NULL DEFAULT '',
  pii_seq INT NOT NULL,
  pii_name VARCHAR(100) NOT NULL DEFAULT '',
  pii_min DOUBLE NOT NULL DEFAULT 0,
  pii_max DOUBLE NOT NULL DEFAULT 0,
  pii_format VARCHAR(100) NOT NULL DEFAULT '',
  pii_forecolor VARCHAR(20) NOT NULL DEFAULT '',
  pii_backcolor VARCHAR(20) NOT NULL DEFAULT '',
  pii_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  pii_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  pii_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (pii_piseq, pii_attr, pii_seq)
) DEFAULT CHARSET = utf8mb4
