-- Stand-in for the update server's database (cpm), which can't be had here: the one table that
-- UpdateFileCheck reads. A row with ef_filename 'EvraVo.exe', ef_path '' and a higher
-- ef_fileversion holds a newer program, gzip-compressed in ef_file.
CREATE DATABASE IF NOT EXISTS cpm DEFAULT CHARACTER SET utf8mb4;
USE cpm;
CREATE TABLE IF NOT EXISTS eclickfiles (
  ef_filename VARCHAR(100) NOT NULL, ef_path VARCHAR(200) NOT NULL DEFAULT '',
  ef_fileversion VARCHAR(20) NOT NULL DEFAULT '', ef_lastwritetime DATETIME NOT NULL,
  ef_file LONGBLOB NOT NULL
);
