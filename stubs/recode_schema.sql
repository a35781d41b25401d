-- Stand-in for the KT recording server's database (CPM): the table the program reads a
-- recording's bytes and detail from (ServerConnectMariaDB, KTRecodeFileDownload, KTRecodeDelete).
CREATE DATABASE IF NOT EXISTS CPM CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS CPM.recording (
  rc_callid VARCHAR(64) NOT NULL PRIMARY KEY,
  rc_detail TEXT NOT NULL,
  rc_data LONGBLOB
);
