-- Stand-in schema of the host program's tables that the call manager reads and writes (MariaDB, utf8mb4):
-- patients (wj), insurance (bh), guardians (bohojalist), settings (baselist), users, bookings (yeyak).

CREATE TABLE IF NOT EXISTS wj (
  wj_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  wj_chart VARCHAR(8) NOT NULL DEFAULT '',
  wj_suname VARCHAR(50) NOT NULL DEFAULT '',
  wj_birthday VARCHAR(8) NOT NULL DEFAULT '',
  wj_black VARCHAR(1) NOT NULL DEFAULT '',
  wj_tel VARCHAR(30) NOT NULL DEFAULT '',
  wj_hptel VARCHAR(30) NOT NULL DEFAULT '',
  wj_chamgo TEXT NOT NULL DEFAULT '',
  wj_memo TEXT NOT NULL DEFAULT '',
  wj_jumin VARCHAR(20) NOT NULL DEFAULT '',
  wj_enctype VARCHAR(10) NOT NULL DEFAULT '',
  wj_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  UNIQUE KEY ux_wj_chart (wj_chart)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS bh (
  bh_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  bh_wjauto INT NOT NULL DEFAULT 0,
  bh_yuhyung VARCHAR(10) NOT NULL DEFAULT '',
  KEY ix_bh_wjauto (bh_wjauto)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS bohojalist (
  bo_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  bo_chart VARCHAR(8) NOT NULL DEFAULT '',
  bo_name VARCHAR(50) NOT NULL DEFAULT '',
  bo_kwange VARCHAR(30) NOT NULL DEFAULT '',
  bo_tel VARCHAR(30) NOT NULL DEFAULT '',
  bo_etc1 VARCHAR(10) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS baselist (
  bl_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  bl_gubun VARCHAR(50) NOT NULL DEFAULT '',
  bl_code VARCHAR(100) NOT NULL DEFAULT '',
  bl_myung VARCHAR(100) NOT NULL DEFAULT '',
  bl_user VARCHAR(100) NOT NULL DEFAULT '',
  bl_etc1 VARCHAR(255) NOT NULL DEFAULT '',
  bl_etc2 VARCHAR(255) NOT NULL DEFAULT '',
  bl_etc3 VARCHAR(255) NOT NULL DEFAULT '',
  bl_etc4 VARCHAR(255) NOT NULL DEFAULT '',
  bl_etc5 VARCHAR(255) NOT NULL DEFAULT '',
  KEY ix_baselist_gubun (bl_gubun, bl_code)
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS users (
  user_id VARCHAR(30) NOT NULL PRIMARY KEY,
  user_name VARCHAR(50) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS yeyak (
  yy_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  yy_ymd VARCHAR(8) NOT NULL DEFAULT '',
  yy_time VARCHAR(6) NOT NULL DEFAULT '',
  yy_chart VARCHAR(8) NOT NULL DEFAULT '',
  yy_name VARCHAR(50) NOT NULL DEFAULT '',
  yy_jumin VARCHAR(20) NOT NULL DEFAULT '',
  yy_yuhyung VARCHAR(10) NOT NULL DEFAULT '',
  yy_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  yy_tel VARCHAR(30) NOT NULL DEFAULT '',
  yy_memo VARCHAR(255) NOT NULL DEFAULT '',
  yy_chojin CHAR(1) NOT NULL DEFAULT '0',
  yy_inuser VARCHAR(30) NOT NULL DEFAULT '',
  yy_com VARCHAR(50) NOT NULL DEFAULT '',
  yy_createdt DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) DEFAULT CHARSET=utf8mb4;
