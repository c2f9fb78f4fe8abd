-- GME6 database, applied by SQLiteHelper.InitDB when data\sgdb.db is absent.
CREATE TABLE tgensets (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "index" INTEGER NOT NULL DEFAULT 0,
  "Modtype" INTEGER NOT NULL DEFAULT 0,
  "Name" TEXT NOT NULL DEFAULT '',
  "DisplayWidth" INTEGER NOT NULL DEFAULT 200,
  "RateKw" REAL NOT NULL DEFAULT 1000,
  "ComType" INTEGER NOT NULL DEFAULT 0,
  "ComPort" TEXT NOT NULL DEFAULT '',
  "ModAddr" INTEGER NOT NULL DEFAULT 1,
  "Band" INTEGER NOT NULL DEFAULT 9600,
  "BitStop" INTEGER NOT NULL DEFAULT 2,
  "IP" TEXT NOT NULL DEFAULT '',
  "MainsHandATSFlag" INTEGER NOT NULL DEFAULT 0,
  "BusATSHandFlag" INTEGER NOT NULL DEFAULT 0,
  "MainsHandATSStatus" INTEGER NOT NULL DEFAULT 1,
  "BusATSHandStatus" INTEGER NOT NULL DEFAULT 1,
  "ATSName" TEXT NOT NULL DEFAULT '',
  "MainsATS1" TEXT NOT NULL DEFAULT '',
  "MainsATS2" TEXT NOT NULL DEFAULT '',
  "Sensor1" TEXT NOT NULL DEFAULT '',
  "Sensor2" TEXT NOT NULL DEFAULT '',
  "Sensor1Type" TEXT NOT NULL DEFAULT '',
  "Sensor2Type" TEXT NOT NULL DEFAULT ''
);
CREATE TABLE tparameter (
  "title" TEXT,
  "logo" BLOB,
  "hisperiod" INTEGER,
  "hissavetime" INTEGER,
  "navflod" INTEGER,
  "autosize" INTEGER,
  "alarm" INTEGER,
  "alarmstream" BLOB,
  "alarmfilename" TEXT,
  "language" INTEGER
);
CREATE TABLE thisdata (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "genid" INTEGER NOT NULL,
  "alarmdata" BLOB,
  "hisdata" BLOB,
  "addtime" INTEGER NOT NULL
);
CREATE INDEX ix_thisdata_gen_time ON thisdata ("genid", "addtime");
CREATE TABLE talarm (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "genid" INTEGER NOT NULL,
  "alarmType" TEXT,
  "alarmName" TEXT,
  "addtime" INTEGER NOT NULL
);
CREATE TABLE toperlog (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "userid" INTEGER NOT NULL,
  "genid" INTEGER NOT NULL,
  "item" TEXT,
  "addtime" INTEGER NOT NULL
);
CREATE TABLE tuser (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "name" TEXT NOT NULL UNIQUE,
  "password" TEXT NOT NULL,
  "role" INTEGER NOT NULL DEFAULT 2,
  "addtime" TEXT
);
INSERT INTO tuser ("name", "password", "role", "addtime") VALUES ('admin', '123456', 0, datetime('now', 'localtime'));
