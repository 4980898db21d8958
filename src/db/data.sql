CREATE TABLE tbCompany (
  CompanyId INTEGER PRIMARY KEY,
  CompanyName TEXT,
  CompanyCheck TEXT,
  CompanyTrust TEXT,
  CompanyManPattern TEXT,
  CompanyMainBiz TEXT,
  CompanyYear DATETIME,
  CompanyMoney TEXT,
  CompanyTrustId TEXT,
  CompanyLinkman TEXT,
  CompanyTel TEXT,
  CompanyMob TEXT,
  CompanyFax TEXT,
  CompanySex TEXT,
  CompanyPost TEXT,
  CompanyProvince TEXT,
  CompanyCity TEXT,
  CompanyAdd TEXT,
  UserIs BIT NOT NULL DEFAULT 0,
  UserDate DATETIME
);
CREATE TABLE tbWangwang (
  WwId INTEGER PRIMARY KEY,
  WwText TEXT,
  WwInfo INTEGER NOT NULL DEFAULT 0,
  WwInfos INTEGER NOT NULL DEFAULT 0,
  WwhInfo INTEGER NOT NULL DEFAULT 0,
  WwhInfos INTEGER NOT NULL DEFAULT 0,
  WwhIs BIT NOT NULL DEFAULT 0,
  WwhIs_d BIT NOT NULL DEFAULT 0,
  WwIs BIT NOT NULL DEFAULT 0,
  WwInfoId INTEGER
);
CREATE TABLE tbWwInfo (
  WwInfoId INTEGER PRIMARY KEY,
  WwInfoIs TEXT,
  WwInfoIb TEXT,
  WwInfoV TEXT
);
CREATE TABLE tbWwset (
  WwsetId INTEGER PRIMARY KEY,
  WwsetInt INTEGER,
  WwsetStr TEXT,
  WwsetBit BIT NOT NULL DEFAULT 0
);
INSERT INTO tbWwset VALUES (11, 5, 'C:\Program Files\AliWangWang', 1);
INSERT INTO tbWwset VALUES (12, 10, '尊敬的', 1);
INSERT INTO tbWwset VALUES (13, 1, '', 1);
INSERT INTO tbWwset VALUES (14, 30, '', 1);
CREATE TABLE tbMacr (
  Id INTEGER PRIMARY KEY,
  [Text] TEXT
);
INSERT INTO tbMacr VALUES (20, '');
