-- The tests' data: a small site with two projects. Loaded into an empty citrussldb
-- (TestDb.Reset, run-tests.sh). gl4 follows the schema's rule: SL accounts
-- (subsidiary = 1, account = 1) with debit = 1 are loan accounts, with debit = 0 savings accounts.

INSERT INTO project (idproject, project_name) VALUES (1, 'MAIN OFFICE'), (2, 'BRANCH OFFICE');

INSERT INTO gl4 (idgl4, idproject, gl4_code, gl4_name, short_name, debit, subsidiary, account, bank, interest, interest_dim, fines) VALUES
 (1, 1, '1-01-001', 'CASH ON HAND', 'COH', 1, 0, 0, 0, NULL, NULL, NULL),
 (2, 1, '1-01-002', 'CASH IN BANK', 'CIB', 1, 0, 0, 1, NULL, NULL, NULL),
 (3, 1, '1-03-001', 'LOANS RECEIVABLE - REGULAR', 'REGULAR LOAN', 1, 1, 1, 0, 5, 5, 6),
 (4, 1, '1-03-002', 'LOANS RECEIVABLE - EMERGENCY', NULL, 1, 1, 1, 0, 5, NULL, 6),
 (5, 1, '4-01-001', 'INTEREST INCOME - LOANS', 'INTEREST', 0, 0, 0, 0, NULL, NULL, NULL),
 (6, 1, '4-01-002', 'FINES AND PENALTIES', 'FINES', 0, 0, 0, 0, NULL, NULL, NULL),
 (7, 1, '2-01-001', 'SAVINGS DEPOSITS', 'SAVINGS', 0, 1, 1, 0, NULL, NULL, NULL),
 (8, 1, '3-01-001', 'SHARE CAPITAL', 'SHARE CAPITAL', 0, 1, 1, 0, NULL, NULL, NULL),
 (9, 1, '2-02-001', 'ACCOUNTS PAYABLE', 'AP', 0, 0, 0, 0, NULL, NULL, NULL),
 (10, 2, '1-01-001', 'CASH ON HAND', 'COH', 1, 0, 0, 0, NULL, NULL, NULL),
 (11, 2, '1-03-001', 'LOANS RECEIVABLE - REGULAR', 'REGULAR LOAN', 1, 1, 1, 0, 12, NULL, NULL),
 (12, 2, '4-01-001', 'INTEREST INCOME - LOANS', 'INTEREST', 0, 0, 0, 0, NULL, NULL, NULL),
 (13, 2, '2-01-001', 'SAVINGS DEPOSITS', 'SAVINGS', 0, 1, 1, 0, NULL, NULL, NULL);

-- Each login ID is also a MySQL account named the same (run-tests.sh creates them).
INSERT INTO users (idusers, login_id, closed, blocked, admin) VALUES
 (1, 'citrustest', 0, 0, 1),
 (2, 'citrusclosed', 1, 0, 1),
 (3, 'citrusblocked', 0, 1, 1),
 (4, 'citrusclerk', 0, 0, 0);

INSERT INTO client_category (idclient_category, client_category) VALUES (1, 'REGULAR'), (2, 'ASSOCIATE');
INSERT INTO client_type (idclient_type, client_type) VALUES (1, 'INDIVIDUAL'), (2, 'GROUP');
INSERT INTO group_area (idgroup_area, group_area) VALUES (1, 'NORTH'), (2, 'SOUTH');
INSERT INTO cluster (idcluster, cluster, idgroup_area) VALUES (1, 'CLUSTER A', 1), (2, 'CLUSTER B', 2);
INSERT INTO client_branch (idclient_branch, client_branch) VALUES (1, 'MAIN'), (2, 'EAST');
INSERT INTO `rank` (idrank, `rank`) VALUES (1, 'RANK AND FILE'), (2, 'SUPERVISOR');
INSERT INTO gender (idgender, gender) VALUES (1, 'MALE'), (2, 'FEMALE');
INSERT INTO civil_status (idcivil_status, civil_status) VALUES (1, 'SINGLE'), (2, 'MARRIED'), (3, 'WIDOWED');

INSERT INTO client (idclient, idproject, client_code, account_name, employee_id, lastname, firstname, midname, idclient_category, idgender, idcivil_status, closed, date_created, idusers) VALUES
 (1, 1, '0001', 'DELA CRUZ, JUAN A.', 'E-001', 'DELA CRUZ', 'JUAN', 'AQUINO', 1, 1, 2, 0, '2024-01-02 08:00:00', 1),
 (2, 1, '0002', 'SANTOS, MARIA B.', 'E-002', 'SANTOS', 'MARIA', 'BAUTISTA', 1, 2, 1, 0, '2024-01-02 08:00:00', 1),
 (3, 1, '0003', 'REYES, PEDRO C.', 'E-003', 'REYES', 'PEDRO', 'CRUZ', 2, 1, 1, 1, '2024-01-02 08:00:00', 1),
 (4, 2, '0001', 'GARCIA, ANA D.', 'B-001', 'GARCIA', 'ANA', 'DIAZ', 1, 2, 2, 0, '2024-01-02 08:00:00', 1),
 (5, 2, '0002', 'LOPEZ, JOSE E.', 'B-002', 'LOPEZ', 'JOSE', 'ESTRADA', 1, 1, 1, 0, '2024-01-02 08:00:00', 1);

INSERT INTO modepayment (idmodepayment, modepayment) VALUES (1, 'DAILY'), (2, 'WEEKLY'), (3, 'SEMI-MONTHLY'), (4, 'MONTHLY');

-- The Excel import takes iddoc_type 7 for AR and 8 for LA.
INSERT INTO doc_type (iddoc_type, doc_type, description) VALUES
 (1, 'OR', 'OFFICIAL RECEIPT'), (2, 'CV', 'CHECK VOUCHER'), (3, 'JV', 'JOURNAL VOUCHER'),
 (4, 'WD', 'WITHDRAWAL SLIP'), (5, 'FL', 'FORWARDED LOANS'), (6, 'DM', 'DEBIT MEMO'),
 (7, 'AR', 'ACCOUNT REGISTER'), (8, 'LA', 'LOAN APPLICATION');

INSERT INTO doc_num (iddoc_num, idproject, iddoc_type, doc_num, used) VALUES
 (1, 1, 1, 'OR-0001', 1), (2, 1, 1, 'OR-0002', 0), (3, 1, 1, 'OR-0003', 0),
 (4, 1, 2, 'CV-0001', 0), (5, 1, 2, 'CV-0002', 0),
 (6, 1, 3, 'JV-0001', 1), (7, 1, 3, 'JV-0002', 0), (8, 1, 3, 'JV-0003', 0),
 (9, 1, 4, 'WD-0001', 0), (10, 1, 5, 'FL-0001', 0), (11, 1, 6, 'DM-0001', 0),
 (12, 1, 7, 'AR-0001', 1), (13, 1, 7, 'AR-0002', 1), (14, 1, 7, 'AR-0003', 0), (15, 1, 7, 'AR-0004', 0), (16, 1, 7, 'AR-0005', 0),
 (17, 1, 8, 'LA-0001', 1), (18, 1, 8, 'LA-0002', 0), (19, 1, 8, 'LA-0003', 0), (20, 1, 8, 'LA-0004', 0),
 (21, 2, 1, 'OR-0001', 0), (22, 2, 3, 'JV-0001', 0), (23, 2, 7, 'AR-0001', 0), (24, 2, 8, 'LA-0001', 0);

INSERT INTO collector (idcollector, surname, firstname, midname) VALUES (1, 'MENDOZA', 'RAMON', 'LUNA');

INSERT INTO account_register (idaccount_register, idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, posted, forwarded, closed, date_created, forward_balance) VALUES
 (1, 1, 12, '2024-01-02', 7, 1, 1, 100.00, 4, 1, 0, 0, '2024-01-02 08:00:00', 0),
 (2, 1, 13, '2024-01-02', 8, 1, 1, 50.00, 4, 1, 0, 0, '2024-01-02 08:00:00', 0);

INSERT INTO loan_charges_type (idloan_charges_type, idgl4) VALUES (1, 3), (2, 4), (3, 11);

INSERT INTO loan (idloan, idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, idloan_charges_type, released, posted, doc_date, date_granted, first_paydate, maturity, date_created, loan_amount, total_loan_amount, loan_balance, interest_rate, terms, numberpayment, addon, payroll, loan_status) VALUES
 (1, 1, 17, 3, 1, 1, 4, 1, 1, 1, '2024-01-15', '2024-01-15', '2024-02-15', '2025-01-15', '2024-01-15 09:00:00', 12000.00, 12000.00, 8000.00, 12, 12, 12, 1, 1, 'R');

-- 3rd-level account groups (the Chart of Accounts sheet's GL ID Numbers).
INSERT INTO gl3 (idgl3, gl3_code, gl3_name) VALUES
 (1, '1-01', 'CASH'), (2, '1-03', 'LOANS RECEIVABLE'), (3, '2-01', 'DEPOSIT LIABILITIES');
