-- Stand-in for the host program's own tables (its admission table, the long-term-care check list
-- and the EMR forms), which live in the host's databases and are not part of this library.
-- Only the columns that obsaTro reads, with a few sample rows for chart 00001.

CREATE DATABASE IF NOT EXISTS CS2002 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS emr DEFAULT CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS CS2002.it (
  it_chart VARCHAR(10) NOT NULL,
  it_ibymd VARCHAR(8) NOT NULL,
  it_teymd VARCHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (it_chart, it_ibymd)
) DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS CS2002.ltcdrglist (
  ldl_chart VARCHAR(10) NOT NULL,
  ldl_startymd VARCHAR(8) NOT NULL,
  ldl_ibymd VARCHAR(8) NOT NULL DEFAULT '',
  ldl_adl VARCHAR(10) NOT NULL DEFAULT '',
  ldl_mmse VARCHAR(10) NOT NULL DEFAULT '',
  ldl_grade VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (ldl_chart, ldl_startymd)
) DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS emr.mrform (
  mrf_code VARCHAR(10) NOT NULL,
  mrf_name VARCHAR(100) NOT NULL DEFAULT '',
  mrf_kind VARCHAR(10) NOT NULL DEFAULT '',
  mrf_xml MEDIUMTEXT,
  PRIMARY KEY (mrf_code)
) DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS emr.emrchartforms (
  ecf_auto INT NOT NULL AUTO_INCREMENT,
  ecf_chart VARCHAR(10) NOT NULL,
  ecf_ymd VARCHAR(8) NOT NULL,
  ecf_mrfcode VARCHAR(10) NOT NULL,
  PRIMARY KEY (ecf_auto)
) DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS emr.emrf101 (
  emrf_ecfauto INT NOT NULL,
  emrf_xml MEDIUMTEXT,
  PRIMARY KEY (emrf_ecfauto)
) DEFAULT CHARSET = utf8mb4;

REPLACE INTO CS2002.it VALUES ('00001', '20260101', '20260301'), ('00001', '20261201', '');

REPLACE INTO CS2002.ltcdrglist VALUES
  ('00001', '20261101', '20261201', '10', '20', '3등급'),
  ('00001', '20261203', '20261201', '12', '23.5', '2등급'),
  ('00001', '20261210', '20261201', '14', '25', '2등급');

REPLACE INTO emr.mrform VALUES
  ('101', '활력징후', 'FORM', '<F101><BT Value=""/><PULSE Value=""/><NOTE Value=""/></F101>'),
  ('102', '간호기록', 'FORM', '<F102><TEXT Value=""/></F102>'),
  ('900', '스캔문서', 'SCAN', '<F900/>');

REPLACE INTO emr.emrchartforms VALUES (1, '00001', '20261202', '101'), (2, '00001', '20261208', '101');

REPLACE INTO emr.emrf101 VALUES
  (1, '<?xml version="1.0" encoding="euc-kr"?><F101><BT Value="36.8"/><PULSE Value="72"/><NOTE Value="안정"/></F101>'),
  (2, '<?xml version="1.0" encoding="euc-kr"?><F101><BT Value="38.2"/><PULSE Value="96"/><NOTE Value="발열"/></F101>');
