-- citrussldb: the cooperative's accounting database that the importer reads and writes.
-- Written from the program's own SQL (MainForm*.vb), its TableAdapters and the column
-- definitions of its typed DataSets. Types follow the DataSets: Boolean -> TINYINT(1),
-- SByte -> TINYINT, Byte -> TINYINT UNSIGNED, UInt16 -> SMALLINT UNSIGNED,
-- UInt32 -> INT UNSIGNED, Integer -> INT, String(n) -> CHAR(n) where the adapters send a
-- fixed-length string and VARCHAR(n) otherwise, Decimal -> DECIMAL.
-- Keys the code reads back with LAST_INSERT_ID() are AUTO_INCREMENT (so are the other ids).
-- No foreign keys: some jobs write 0 for an id they could not look up (a pay mode, say).
-- No rows: the codes the program looks up by value are a site's data (see README.md).
-- Safe to run again: it creates only what is missing.

CREATE DATABASE IF NOT EXISTS citrussldb DEFAULT CHARACTER SET utf8mb4;
USE citrussldb;

CREATE TABLE IF NOT EXISTS project (
  idproject TINYINT NOT NULL AUTO_INCREMENT,
  project_name VARCHAR(30) NOT NULL,
  PRIMARY KEY (idproject)
) ENGINE=InnoDB;

-- Chart of accounts, 4th level.
-- debit: the account's normal balance is a debit (1) or a credit (0).
-- subsidiary = 1 and account = 1: an account kept per member (the SL accounts).
-- Which SL accounts are savings and which are loans (the program's rule):
--   savings accounts (savings, share capital, other member equity):
--       subsidiary = 1 AND account = 1 AND debit = 0
--   loan accounts (loans receivable):
--       subsidiary = 1 AND account = 1 AND debit = 1
-- interest, interest_dim, fines: on a loan account, the idgl4 of the income account of its
-- interest (add-on), its interest on the diminishing balance and its fines; NULL elsewhere.
-- bank = 1: a cash-in-bank account.
CREATE TABLE IF NOT EXISTS gl4 (
  idgl4 SMALLINT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT NOT NULL,
  gl4_code CHAR(8) NOT NULL,
  gl4_name VARCHAR(70) NOT NULL,
  short_name CHAR(15) NULL,
  debit TINYINT(1) NOT NULL DEFAULT 0,
  subsidiary TINYINT(1) NOT NULL DEFAULT 0,
  account TINYINT(1) NOT NULL DEFAULT 0,
  bank TINYINT(1) NOT NULL DEFAULT 0,
  interest INT UNSIGNED NULL,
  interest_dim INT UNSIGNED NULL,
  fines INT UNSIGNED NULL,
  PRIMARY KEY (idgl4),
  UNIQUE KEY gl4_code (idproject, gl4_code)
) ENGINE=InnoDB;

-- Login IDs of the program. Each is also a MySQL account (see README.md).
CREATE TABLE IF NOT EXISTS users (
  idusers INT UNSIGNED NOT NULL AUTO_INCREMENT,
  login_id VARCHAR(32) NOT NULL,
  closed TINYINT(1) NOT NULL DEFAULT 0,
  blocked TINYINT(1) NOT NULL DEFAULT 0,
  admin TINYINT(1) NOT NULL DEFAULT 0,
  PRIMARY KEY (idusers),
  UNIQUE KEY login_id (login_id)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS client_category (
  idclient_category INT UNSIGNED NOT NULL AUTO_INCREMENT,
  client_category VARCHAR(45) NOT NULL,
  PRIMARY KEY (idclient_category),
  UNIQUE KEY client_category (client_category)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS client_type (
  idclient_type INT UNSIGNED NOT NULL AUTO_INCREMENT,
  client_type VARCHAR(20) NOT NULL,
  PRIMARY KEY (idclient_type),
  UNIQUE KEY client_type (client_type)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS group_area (
  idgroup_area INT UNSIGNED NOT NULL AUTO_INCREMENT,
  group_area VARCHAR(25) NOT NULL,
  PRIMARY KEY (idgroup_area),
  UNIQUE KEY group_area (group_area)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS cluster (
  idcluster INT UNSIGNED NOT NULL AUTO_INCREMENT,
  cluster VARCHAR(25) NOT NULL,
  idgroup_area INT UNSIGNED NULL,
  PRIMARY KEY (idcluster)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS client_branch (
  idclient_branch INT UNSIGNED NOT NULL AUTO_INCREMENT,
  client_branch VARCHAR(20) NOT NULL,
  PRIMARY KEY (idclient_branch),
  UNIQUE KEY client_branch (client_branch)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS `rank` (
  idrank INT UNSIGNED NOT NULL AUTO_INCREMENT,
  `rank` VARCHAR(25) NOT NULL,
  PRIMARY KEY (idrank)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS gender (
  idgender INT UNSIGNED NOT NULL AUTO_INCREMENT,
  gender VARCHAR(10) NOT NULL,
  PRIMARY KEY (idgender)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS civil_status (
  idcivil_status INT UNSIGNED NOT NULL AUTO_INCREMENT,
  civil_status VARCHAR(20) NOT NULL,
  PRIMARY KEY (idcivil_status)
) ENGINE=InnoDB;

-- Members. date_modified, time_modified, idusers_add and idusers_last are the database's
-- own: set by the defaults on INSERT and by the trigger client_modified on UPDATE.
CREATE TABLE IF NOT EXISTS client (
  idclient INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT NOT NULL,
  client_code CHAR(20) NOT NULL,
  account_name VARCHAR(60) NOT NULL,
  employee_id CHAR(20) NULL,
  lastname VARCHAR(30) NULL,
  firstname VARCHAR(30) NULL,
  midname VARCHAR(30) NULL,
  idclient_category INT UNSIGNED NULL,
  idclient_type INT UNSIGNED NULL,
  idgroup_area INT UNSIGNED NULL,
  idcluster INT UNSIGNED NULL,
  idclient_branch INT UNSIGNED NULL,
  idrank INT UNSIGNED NULL,
  idgender INT UNSIGNED NULL,
  idcivil_status INT UNSIGNED NULL,
  membership DATE NULL,
  occupation VARCHAR(30) NULL,
  birthdate DATE NULL,
  closed TINYINT(1) NULL DEFAULT 0,
  date_closed DATE NULL,
  date_created DATETIME NULL,
  businesstype VARCHAR(30) NULL,
  street VARCHAR(30) NULL,
  town VARCHAR(30) NULL,
  city VARCHAR(30) NULL,
  country VARCHAR(30) NULL,
  zipcode VARCHAR(10) NULL,
  telephonehome VARCHAR(30) NULL,
  mobilephone VARCHAR(30) NULL,
  email VARCHAR(30) NULL,
  atm_number VARCHAR(16) NULL,
  damayan_member TINYINT(1) NULL DEFAULT 0,
  idno_tin VARCHAR(45) NULL,
  idno_sss VARCHAR(45) NULL,
  idno_philhealth VARCHAR(45) NULL,
  idusers INT UNSIGNED NULL,
  password VARCHAR(20) NULL,
  date_modified DATE NULL DEFAULT (CURRENT_DATE),
  time_modified TIME NULL DEFAULT (CURRENT_TIME),
  idusers_add INT UNSIGNED NULL DEFAULT (idusers),
  idusers_last INT UNSIGNED NULL DEFAULT (idusers),
  PRIMARY KEY (idclient),
  KEY client_code (idproject, client_code)
) ENGINE=InnoDB;

DROP TRIGGER IF EXISTS client_modified;
CREATE TRIGGER client_modified BEFORE UPDATE ON client FOR EACH ROW
  SET NEW.date_modified = CURRENT_DATE, NEW.time_modified = CURRENT_TIME, NEW.idusers_last = NEW.idusers;

CREATE TABLE IF NOT EXISTS beneficiary (
  idbeneficiary INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idclient INT UNSIGNED NOT NULL,
  name VARCHAR(50) NULL,
  relation VARCHAR(25) NULL,
  idusers INT UNSIGNED NULL,
  PRIMARY KEY (idbeneficiary),
  KEY idclient (idclient)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS modepayment (
  idmodepayment TINYINT UNSIGNED NOT NULL AUTO_INCREMENT,
  modepayment VARCHAR(12) NOT NULL,
  PRIMARY KEY (idmodepayment)
) ENGINE=InnoDB;

-- Document types. The program looks up 'AR' (member accounts), 'LA' (loans) and reads the
-- kind of a voucher from the first two letters of its display, CONCAT(doc_type, ' - ',
-- description), e.g. 'JV - JOURNAL VOUCHER' (OR, CV, JV, WD, FL, DM).
-- It takes iddoc_type 7 for AR and 8 for LA in the Excel import (MainForm.6.vb).
CREATE TABLE IF NOT EXISTS doc_type (
  iddoc_type TINYINT UNSIGNED NOT NULL AUTO_INCREMENT,
  doc_type CHAR(2) NOT NULL,
  description VARCHAR(30) NOT NULL,
  PRIMARY KEY (iddoc_type),
  UNIQUE KEY doc_type (doc_type)
) ENGINE=InnoDB;

-- Pool of document numbers per project and type; a number is taken once (used = 1).
CREATE TABLE IF NOT EXISTS doc_num (
  iddoc_num INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT UNSIGNED NOT NULL,
  iddoc_type TINYINT UNSIGNED NOT NULL,
  doc_num VARCHAR(12) NOT NULL,
  used TINYINT UNSIGNED NOT NULL DEFAULT 0,
  PRIMARY KEY (iddoc_num),
  KEY doc_num (idproject, iddoc_type, doc_num)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS collector (
  idcollector INT UNSIGNED NOT NULL AUTO_INCREMENT,
  surname VARCHAR(25) NOT NULL,
  firstname VARCHAR(25) NOT NULL,
  midname VARCHAR(25) NOT NULL DEFAULT '',
  PRIMARY KEY (idcollector)
) ENGINE=InnoDB;

-- Transactions: header (tran) and lines (trandet), with their links.
CREATE TABLE IF NOT EXISTS tran (
  idtran INT NOT NULL AUTO_INCREMENT,
  idproject TINYINT UNSIGNED NOT NULL,
  iddoc_num INT UNSIGNED NOT NULL,
  idusers INT UNSIGNED NULL,
  iddoc_type TINYINT UNSIGNED NOT NULL,
  doc_date DATE NOT NULL,
  cancelled TINYINT(1) NOT NULL DEFAULT 0,
  posted TINYINT(1) NOT NULL DEFAULT 0,
  date_created DATETIME NULL,
  PRIMARY KEY (idtran)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS trandet (
  idtrandet INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idtran INT UNSIGNED NOT NULL,
  idgl4 SMALLINT UNSIGNED NOT NULL,
  idclient INT UNSIGNED NULL,
  debit DECIMAL(14,2) NOT NULL DEFAULT 0,
  credit DECIMAL(14,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (idtrandet),
  KEY idtran (idtran),
  KEY idgl4 (idgl4)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS trandet_account (
  idtrandet INT UNSIGNED NOT NULL,
  idaccount_register INT UNSIGNED NOT NULL,
  PRIMARY KEY (idtrandet, idaccount_register)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS trandet_loan (
  idtrandet INT UNSIGNED NOT NULL,
  idloan INT UNSIGNED NOT NULL,
  PRIMARY KEY (idtrandet, idloan)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS tran_collector (
  idtran INT UNSIGNED NOT NULL,
  idcollector INT UNSIGNED NOT NULL,
  PRIMARY KEY (idtran, idcollector)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS explanation (
  idexplanation INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idtran INT UNSIGNED NOT NULL,
  explanation VARCHAR(300) NULL,
  PRIMARY KEY (idexplanation)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS tran_explanation (
  idtran INT UNSIGNED NOT NULL,
  idexplanation INT UNSIGNED NOT NULL,
  PRIMARY KEY (idtran, idexplanation)
) ENGINE=InnoDB;

-- A member's savings (or other member) account on a savings gl4 account, opened with an AR number.
CREATE TABLE IF NOT EXISTS account_register (
  idaccount_register INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT UNSIGNED NOT NULL,
  iddoc_num INT UNSIGNED NOT NULL,
  doc_no VARCHAR(20) NULL,
  doc_date DATE NULL,
  idgl4 SMALLINT UNSIGNED NOT NULL,
  idclient INT UNSIGNED NOT NULL,
  idusers INT UNSIGNED NULL,
  sched_payment DECIMAL(14,2) NOT NULL DEFAULT 0,
  idmodepayment TINYINT UNSIGNED NULL,
  posted TINYINT(1) NOT NULL DEFAULT 0,
  forwarded TINYINT(1) NOT NULL DEFAULT 0,
  closed TINYINT(1) NOT NULL DEFAULT 0,
  date_created DATETIME NULL,
  forward_balance DECIMAL(14,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (idaccount_register),
  KEY member (idproject, idclient, idgl4),
  KEY iddoc_num (iddoc_num)
) ENGINE=InnoDB;

-- A member's loan on a loan gl4 account, opened with an LA number.
CREATE TABLE IF NOT EXISTS loan (
  idloan INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT UNSIGNED NOT NULL,
  iddoc_num INT UNSIGNED NOT NULL,
  doc_no VARCHAR(20) NULL,
  idgl4 SMALLINT UNSIGNED NOT NULL,
  idclient INT UNSIGNED NOT NULL,
  idusers INT UNSIGNED NULL,
  idmodepayment TINYINT UNSIGNED NULL,
  idloan_charges_type INT UNSIGNED NULL,
  released TINYINT(1) NOT NULL DEFAULT 0,
  posted TINYINT(1) NOT NULL DEFAULT 0,
  restructured TINYINT(1) NOT NULL DEFAULT 0,
  doc_date DATE NULL,
  date_granted DATE NULL,
  first_paydate DATE NULL,
  maturity DATE NULL,
  date_created DATETIME NULL,
  loan_amount DECIMAL(14,2) NOT NULL DEFAULT 0,
  total_loan_amount DECIMAL(14,2) NOT NULL DEFAULT 0,
  loan_balance DECIMAL(14,2) NOT NULL DEFAULT 0,
  interest_forward DECIMAL(14,2) NOT NULL DEFAULT 0,
  interest_rate DECIMAL(8,4) NOT NULL DEFAULT 0,
  terms SMALLINT UNSIGNED NOT NULL DEFAULT 0,
  numberpayment SMALLINT UNSIGNED NOT NULL DEFAULT 0,
  diminishing TINYINT(1) NOT NULL DEFAULT 0,
  declining TINYINT(1) NOT NULL DEFAULT 0,
  addon TINYINT(1) NOT NULL DEFAULT 0,
  deducted TINYINT(1) NOT NULL DEFAULT 0,
  service_add_on TINYINT(1) NOT NULL DEFAULT 0,
  payroll TINYINT(1) NOT NULL DEFAULT 0,
  loan_status CHAR(1) NOT NULL DEFAULT 'R',
  service_amount DECIMAL(14,2) NOT NULL DEFAULT 0,
  amortization DECIMAL(14,2) NOT NULL DEFAULT 0,
  principal DECIMAL(14,2) NOT NULL DEFAULT 0,
  interest DECIMAL(14,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (idloan),
  KEY member (idproject, idclient, idgl4),
  KEY iddoc_num (iddoc_num),
  KEY doc_no (doc_no)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS loan_charges_type (
  idloan_charges_type INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idgl4 SMALLINT UNSIGNED NOT NULL,
  PRIMARY KEY (idloan_charges_type),
  KEY idgl4 (idgl4)
) ENGINE=InnoDB;

CREATE TABLE IF NOT EXISTS amort (
  idamort INT UNSIGNED NOT NULL AUTO_INCREMENT,
  idproject TINYINT UNSIGNED NOT NULL,
  idloan INT UNSIGNED NOT NULL,
  pay_order SMALLINT UNSIGNED NOT NULL,
  date_payment DATE NOT NULL,
  amount DECIMAL(14,2) NOT NULL DEFAULT 0,
  service DECIMAL(14,2) NOT NULL DEFAULT 0,
  interest DECIMAL(14,2) NOT NULL DEFAULT 0,
  principal DECIMAL(14,2) NOT NULL DEFAULT 0,
  balance DECIMAL(14,2) NOT NULL DEFAULT 0,
  service_balance DECIMAL(14,2) NULL,
  total_amort DECIMAL(14,2) NULL,
  loan_balance DECIMAL(14,2) NULL,
  PRIMARY KEY (idamort),
  KEY idloan (idloan)
) ENGINE=InnoDB;

-- Co-makers of a loan; 0 stands for a loan or member the import could not find.
CREATE TABLE IF NOT EXISTS comaker (
  idloan INT UNSIGNED NOT NULL,
  idclient INT UNSIGNED NOT NULL,
  KEY idloan (idloan)
) ENGINE=InnoDB;

-- Chart of accounts, 3rd level: the groups of the gl4 accounts. gl4.idgl3 names an account's
-- group; it is the GL ID Number of the Import Chart of Accounts sheet (NULL: no group).
CREATE TABLE IF NOT EXISTS gl3 (
  idgl3 SMALLINT UNSIGNED NOT NULL AUTO_INCREMENT,
  gl3_code CHAR(8) NOT NULL,
  gl3_name VARCHAR(70) NOT NULL,
  PRIMARY KEY (idgl3)
) ENGINE=InnoDB;

ALTER TABLE gl4 ADD COLUMN IF NOT EXISTS idgl3 SMALLINT UNSIGNED NULL AFTER idproject;
