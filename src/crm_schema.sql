-- The call manager's own tables (MariaDB, utf8mb4). One CREATE TABLE IF NOT EXISTS statement per table:
-- modCommon.TableCreate runs the statement of the table it is asked for. No semicolons inside a statement.

CREATE TABLE IF NOT EXISTS crmadvice (
  ca_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ca_ccauto INT NOT NULL DEFAULT 0,
  ca_ymd VARCHAR(8) NOT NULL DEFAULT '',
  ca_stime VARCHAR(6) NOT NULL DEFAULT '',
  ca_etime VARCHAR(6) NOT NULL DEFAULT '',
  ca_gubun VARCHAR(1) NOT NULL DEFAULT '',
  ca_cheori VARCHAR(1) NOT NULL DEFAULT '',
  ca_chart VARCHAR(20) NOT NULL DEFAULT '',
  ca_name VARCHAR(50) NOT NULL DEFAULT '',
  ca_tel VARCHAR(30) NOT NULL DEFAULT '',
  ca_memo TEXT NOT NULL DEFAULT '',
  ca_bohoja VARCHAR(50) NOT NULL DEFAULT '',
  ca_kwange VARCHAR(30) NOT NULL DEFAULT '',
  ca_callcode VARCHAR(30) NOT NULL DEFAULT '',
  ca_adduser VARCHAR(50) NOT NULL DEFAULT '',
  ca_inuser VARCHAR(30) NOT NULL DEFAULT '',
  ca_tempsave CHAR(1) NOT NULL DEFAULT '0',
  ca_dc CHAR(1) NOT NULL DEFAULT '0',
  ca_conv CHAR(1) NOT NULL DEFAULT '0',
  KEY ix_crmadvice_ymd (ca_ymd),
  KEY ix_crmadvice_tel (ca_tel),
  KEY ix_crmadvice_chart (ca_chart)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS crmcall (
  cc_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cc_ymd VARCHAR(8) NOT NULL DEFAULT '',
  cc_stime VARCHAR(6) NOT NULL DEFAULT '',
  cc_createdt DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  cc_tel VARCHAR(30) NOT NULL DEFAULT '',
  cc_id VARCHAR(30) NOT NULL DEFAULT '',
  cc_callcode VARCHAR(30) NOT NULL DEFAULT '',
  cc_gubun CHAR(1) NOT NULL DEFAULT '0',
  cc_chk CHAR(1) NOT NULL DEFAULT '0',
  cc_chart VARCHAR(20) NOT NULL DEFAULT '',
  cc_name VARCHAR(50) NOT NULL DEFAULT '',
  cc_recording VARCHAR(2) NOT NULL DEFAULT '',
  cc_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  cc_etc2 VARCHAR(30) NOT NULL DEFAULT '',
  cc_etc3 VARCHAR(30) NOT NULL DEFAULT '',
  KEY ix_crmcall_ymd (cc_ymd),
  KEY ix_crmcall_tel (cc_tel)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS crmtel (
  ct_tel VARCHAR(30) NOT NULL DEFAULT '',
  ct_name VARCHAR(50) NOT NULL DEFAULT '',
  ct_bigo VARCHAR(200) NOT NULL DEFAULT '',
  ct_chart VARCHAR(20) NOT NULL DEFAULT '',
  KEY ix_crmtel_tel (ct_tel)
) DEFAULT CHARSET=utf8mb4;
