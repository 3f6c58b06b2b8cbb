-- Stand-in for the host program's database (cs2002), which belongs to another program that
-- can't be had here: only the tables and columns that EvraVo reads or filters on, no rows.
CREATE DATABASE IF NOT EXISTS cs2002 DEFAULT CHARACTER SET utf8mb4;
USE cs2002;
CREATE TABLE IF NOT EXISTS it (
  it_auto BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  it_chart VARCHAR(8) NOT NULL DEFAULT '', it_ibymd VARCHAR(8) NOT NULL DEFAULT '',
  it_teymd VARCHAR(8) NOT NULL DEFAULT '', it_tetime VARCHAR(6) NOT NULL DEFAULT '',
  it_gubun VARCHAR(1) NOT NULL DEFAULT '1', it_suname VARCHAR(50) NOT NULL DEFAULT '',
  it_sex VARCHAR(1) NOT NULL DEFAULT '', it_birthday VARCHAR(8) NOT NULL DEFAULT '',
  it_bscode VARCHAR(10) NOT NULL DEFAULT '', it_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  it_chamgo TEXT, it_jumin VARCHAR(100) NOT NULL DEFAULT '', it_enctype VARCHAR(1) NOT NULL DEFAULT '0',
  it_guardianname VARCHAR(50) NOT NULL DEFAULT '', it_guardiantel VARCHAR(20) NOT NULL DEFAULT '',
  it_guardianname2 VARCHAR(50) NOT NULL DEFAULT '', it_guardiantel2 VARCHAR(20) NOT NULL DEFAULT '',
  KEY (it_chart, it_ibymd)
);
CREATE TABLE IF NOT EXISTS ich (
  ch_itauto BIGINT NOT NULL, ch_chart VARCHAR(8) NOT NULL DEFAULT '', ch_ibymd VARCHAR(8) NOT NULL DEFAULT '',
  ch_startymd VARCHAR(8) NOT NULL DEFAULT '', ch_endymd VARCHAR(8) NOT NULL DEFAULT '',
  ch_gubun VARCHAR(1) NOT NULL DEFAULT '0', ch_jabo VARCHAR(1) NOT NULL DEFAULT '0',
  ch_saup VARCHAR(10) NOT NULL DEFAULT '', ch_yuhyung VARCHAR(10) NOT NULL DEFAULT '',
  ch_etc2 VARCHAR(10) NOT NULL DEFAULT '', KEY (ch_itauto), KEY (ch_chart)
);
CREATE TABLE IF NOT EXISTS wj (
  wj_chart VARCHAR(8) NOT NULL PRIMARY KEY, wj_suname VARCHAR(50) NOT NULL DEFAULT '',
  wj_sex VARCHAR(1) NOT NULL DEFAULT '', wj_birthday VARCHAR(8) NOT NULL DEFAULT '',
  wj_jinchal VARCHAR(10) NOT NULL DEFAULT '', wj_jumin VARCHAR(100) NOT NULL DEFAULT '',
  wj_enctype VARCHAR(1) NOT NULL DEFAULT '0', wj_etc9 VARCHAR(50) NOT NULL DEFAULT '',
  wj_etc10 VARCHAR(50) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS bsh (
  bsh_itauto BIGINT NOT NULL, bsh_chart VARCHAR(8) NOT NULL DEFAULT '', bsh_ibymd VARCHAR(8) NOT NULL DEFAULT '',
  bsh_ymd VARCHAR(8) NOT NULL DEFAULT '', bsh_jinchal VARCHAR(10) NOT NULL DEFAULT '',
  bsh_bscode VARCHAR(10) NOT NULL DEFAULT '', KEY (bsh_itauto)
);
CREATE TABLE IF NOT EXISTS setup (
  su_kwamok VARCHAR(2) NOT NULL, su_no VARCHAR(3) NOT NULL, su_value VARCHAR(200) NOT NULL DEFAULT '',
  su_image LONGBLOB, PRIMARY KEY (su_kwamok, su_no)
);
CREATE TABLE IF NOT EXISTS kt (kt_code VARCHAR(10) NOT NULL PRIMARY KEY, kt_myung VARCHAR(100) NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS baselist (bl_gubun VARCHAR(2) NOT NULL, bl_code VARCHAR(10) NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS member (user_id VARCHAR(20) NOT NULL PRIMARY KEY, user_lock VARCHAR(1) NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS bh (bh_chart VARCHAR(8) NOT NULL, bh_chymd VARCHAR(8) NOT NULL DEFAULT '', bh_yuhyung VARCHAR(10) NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS doctor (
  doctor_code VARCHAR(10) NOT NULL, doctor_kwamok VARCHAR(10) NOT NULL DEFAULT '',
  doctor_ymd VARCHAR(8) NOT NULL DEFAULT '', doctor_jungji VARCHAR(8) NOT NULL DEFAULT ''
);
