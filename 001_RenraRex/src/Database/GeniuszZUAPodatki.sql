-- The main database GeniuszZUAPodatki: its tables and the settings the program starts with.
-- Run once in the new, empty database (SystemDatabaseCreate).

CREATE TABLE dbo.Firmy (
    frm_wpisid int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    frm_akronim nvarchar(255) NULL,
    frm_nip nvarchar(50) NULL,
    frm_mail_glowny nvarchar(255) NULL,
    frm_tel_glowny nvarchar(50) NULL,
    frm_status int NOT NULL DEFAULT 0,
    frm_datautworz datetime NULL,
    frm_typ_erp nvarchar(50) NULL,
    frm_baza_erp_nazwa nvarchar(255) NULL,
    frm_id_erp_bazy_konf int NULL,
    frm_bazaplatnik_id int NULL,
    frm_id_platnik_w_bazie int NULL,
    frm_KSEF_system nvarchar(50) NULL,
    frm_KSEF_token nvarchar(500) NULL,
    frm_KSEF_auth_type nvarchar(50) NULL
);

CREATE TABLE dbo.BazyPlatnik (
    pl_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    pl_typ nvarchar(50) NULL,
    pl_nazwa nvarchar(255) NULL,
    pl_connectionstring nvarchar(1000) NULL,
    pl_status int NOT NULL DEFAULT 0
);

CREATE TABLE dbo.SQLServers (
    sqls_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    sqls_typ nvarchar(50) NULL,
    sqls_status int NOT NULL DEFAULT 0,
    sqls_nazwa nvarchar(255) NULL,
    sqls_connectionstring nvarchar(1000) NULL
);

-- dek_rm is the period (month and year), dek_termin the due date as 'yyyy-MM-dd' text.
CREATE TABLE dbo.Deklaracje (
    dek_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    dek_typ nvarchar(20) NULL,
    dek_id_deklaracja int NULL,
    dek_stan int NULL,
    dek_frmid int NULL,
    dek_rm nvarchar(20) NULL,
    dek_termin nvarchar(20) NULL,
    dek_nazpdm nvarchar(255) NULL,
    dek_nrrach nvarchar(100) NULL,
    dek_kwota1 decimal(18,2) NULL,
    dek_kwota2 decimal(18,2) NULL,
    dek_kwota3 decimal(18,2) NULL,
    dek_erpid int NULL,
    dek_wspolnik_nip nvarchar(50) NULL,
    dek_email_id int NULL,
    dek_SMS_id int NULL
);

CREATE TABLE dbo.Powiadomienia (
    pow_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    pow_id_deklaracja int NULL,
    pow_frm_id int NULL,
    pow_frm_akronim nvarchar(255) NULL,
    pow_tytul nvarchar(500) NULL,
    pow_tresc nvarchar(max) NULL,
    pow_datautworz datetime NULL,
    pow_data_wysylki datetime NULL,
    pow_status int NULL,
    pow_sposob_wysylki int NULL,
    pow_SMS_response nvarchar(max) NULL
);

CREATE TABLE dbo.Ustawienia (
    ust_id int NOT NULL PRIMARY KEY,
    ust_typ int NOT NULL,
    ust_wartosc nvarchar(max) NULL,
    ust_opis nvarchar(255) NULL
);

-- inv_due_date and inv_date_delivery hold 'yyyy-MM-dd' text, or '' when the invoice has none.
CREATE TABLE dbo.Invoices (
    inv_nr nvarchar(255) NULL,
    inv_ksef_id nvarchar(100) NULL,
    firm_id int NULL,
    inv_type nvarchar(50) NULL,
    inv_XML nvarchar(max) NULL,
    inv_date_download datetime NULL,
    inv_NIP_wystawcy nvarchar(50) NULL,
    inv_date_issue datetime NULL,
    inv_kontrahent_name nvarchar(500) NULL,
    inv_netto decimal(18,2) NULL,
    inv_vat decimal(18,2) NULL,
    inv_brutto decimal(18,2) NULL,
    inv_kod_waluty nvarchar(10) NULL,
    inv_account_nr nvarchar(100) NULL,
    inv_due_date nvarchar(20) NULL,
    inv_payment_info nvarchar(255) NULL,
    inv_date_delivery nvarchar(20) NULL,
    inv_description nvarchar(max) NULL,
    inv_paid int NULL,
    inv_sent_to_accounting int NULL,
    inv_NKUP int NULL
);

-- The mailer picks the ZUS template by ust_id 2 and the tax template by ust_id 3.
INSERT INTO dbo.Ustawienia (ust_id, ust_typ, ust_wartosc, ust_opis) VALUES
    (2, 1, '<p>Dzień dobry,</p><p>[TYP_DEKLARACJI] za okres [DEKL_OKRES_PL] ([DANE_INDETYF]): do zapłaty [KWOTA1] zł na rachunek [NRS_RACHUNEK], termin [DP] [MP].</p>', 'Szablon e-mail ZUS'),
    (3, 2, '<p>Dzień dobry,</p><p>[TYP_DEKLARACJI] za okres [DEKL_OKRES_PL] ([DANE_INDETYF]): do zapłaty [KWOTA1] zł na rachunek [NRS_RACHUNEK], termin [DP] [MP].</p>', 'Szablon e-mail podatki'),
    (101, 101, '', 'Adres e-mail nadawcy'),
    (102, 102, '', 'Nazwa nadawcy'),
    (103, 103, '', 'Login SMTP'),
    (104, 104, '', 'Hasło SMTP'),
    (105, 105, '', 'Serwer SMTP'),
    (106, 106, '', 'Port SMTP'),
    (201, 201, '_', 'Stanowisko wysyłające powiadomienia'),
    (301, 301, '', 'Token SMS'),
    (302, 302, '', 'Nadawca SMS'),
    (303, 303, '', 'Szablon SMS'),
    (401, 401, '120', 'Minuty między przebiegami'),
    (501, 501, '0', 'Bez bazy Płatnika');
