Imports RenraRex

' Notification sending (the steps of btnBell's loop, started behind the licence check), the SMTP
' screen and the history, on fixtures the tests make (firms named T9-...; bash stubs/setup first).
Partial Public Class ProgramTests

    ''' <summary>
    ''' Exercises declaration import, notification sending, the history list and the SMTP screen on
    ''' the main database, with each test wrapped in WithT9. WithT9 clears T9 rows of earlier runs
    ''' and parks every other active firm at status -9. It also marks other unsent declarations with
    ''' -9 ids, so the program's whole-table reads see only T9 data, and Finally restores both.
    ''' T9Firm, T9Server, T9Database and T9Platnik build the firm, server and source rows an import
    ''' reads. T9Imported flattens a firm's Deklaracje rows into pipe-joined strings. Most imports
    ''' run twice to show that each declaration is stored once.
    ''' </summary>
    Private Const StubsData = "/var/lib/renrarex-stubs/"
    ''' <summary>
    ''' Contains 'T9', so WithT9's cleanup of SQLServers by '%T9%' removes servers made with it.
    ''' </summary>
    Private Const ErpFragment = "Provider=SQLOLEDB; Integrated Security=SSPI; Application Name=T9"
    ''' <summary>
    ''' Prev is one month back; only its month and year are used. Rm writes them month first, so
    ''' month 4 gives '04' followed by the four-digit year, the form dek_rm is compared in.
    ''' </summary>
    Private Shared ReadOnly Prev As Date = Today.AddMonths(-1)
    Private Shared ReadOnly Rm As String = Prev.ToString("MMyyyy")

    ' A window on the main database without the T9 rows of earlier runs. The steps read every
    ' active firm and every unsent declaration, so those of other tests are set aside meanwhile.
    Private Shared Sub WithT9(test As Action(Of Form1))
        UseMainDatabase()
        WithForm1(Sub(f)
                      ' Deletes run children first: notifications, then declarations of T9 firms
                      ' found through Firmy, then the firms and the servers.
                      MainSql("delete from Powiadomienia where pow_frm_akronim like 'T9-%'")
                      MainSql("delete from Deklaracje where dek_frmid in (select frm_wpisid from Firmy where frm_akronim like 'T9-%')")
                      MainSql("delete from Firmy where frm_akronim like 'T9-%'")
                      MainSql("delete from SQLServers where sqls_connectionstring like '%T9%'")
                      ' -9 marks the firms parked here, so Finally turns exactly those back to 1.
                      MainSql("update Firmy set frm_status = -9 where frm_status = 1")
                      ' coalesce keeps existing ids and turns nulls into -9, so other unsent
                      ' declarations look sent. nullif in Finally turns only -9 back to null.
                      MainSql("update Deklaracje set dek_email_id = coalesce(dek_email_id, -9), dek_SMS_id = coalesce(dek_SMS_id, -9)")
                      ' A high limit keeps the firm limit out of the way; FirmLimit_StopsImport
                      ' lowers it itself.
                      f.MAX_NUMBER_OF_FIRMS = 1000
                      Try
                          test(f)
                      Finally
                          MainSql("update Firmy set frm_status = 1 where frm_status = -9")
                          MainSql("update Deklaracje set dek_email_id = nullif(dek_email_id, -9), dek_SMS_id = nullif(dek_SMS_id, -9)")
                      End Try
                  End Sub)
    End Sub

    ' An active T9 firm; returns its frm_wpisid.
    Private Shared Function T9Firm(name As String, typErp As String, baza As String, serwer As Object, Optional platnik As Object = Nothing, Optional idWBazie As Object = Nothing) As Integer
        ' Every T9 firm gets NIP 9990000001, phone 600900900 and its lower-cased name at
        ' example.test as main e-mail. The RAKS source below selects declarations by that NIP.
        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_mail_glowny, frm_tel_glowny, frm_status, frm_typ_erp, frm_baza_erp_nazwa, frm_id_erp_bazy_konf, frm_bazaplatnik_id, frm_id_platnik_w_bazie)
            values (?, '9990000001', ?, '600900900', 1, ?, ?, ?, ?, ?)", name, name.ToLower() & "@example.test", typErp, baza, serwer, platnik, idWBazie)
        ' max(frm_wpisid) is taken as the new row's id, which holds while no other insert runs
        ' between the two statements.
        Return MainSql("select max(frm_wpisid) from Firmy")
    End Function

    ''' <summary>
    ''' Adds a server row with status 0 and returns its id by the same max lookup as T9Firm.
    ''' </summary>
    Private Shared Function T9Server(typ As String, nazwa As String, fragment As String) As Integer
        MainSql("insert into SQLServers (sqls_typ, sqls_status, sqls_nazwa, sqls_connectionstring) values (?, 0, ?, ?)", typ, nazwa, fragment)
        Return MainSql("select max(sqls_id) from SQLServers")
    End Function

    ' An ERP database on the stand-in's server made by the given statements.
    Private Shared Sub T9Database(name As String, ParamArray sql() As String)
        ' The database is dropped and recreated, so only the rows made by the given statements
        ' exist in it.
        OnMaster("DROP DATABASE IF EXISTS " & name & " WITH (FORCE)")
        OnMaster("CREATE DATABASE " & name)
        Dim c = Ole("OleDbConnection", "Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=" & name & ";Integrated Security=SSPI")
        c.Open()
        ' Statements run in order on one connection, so tables must be created before they are
        ' filled.
        For Each s In sql
            Ole("OleDbCommand", s, c).ExecuteNonQuery()
        Next
        c.Close()
    End Sub

    Private Shared Function T9Imported(firm As Integer) As String()
        ' Ordering by declaration id, then type, keeps results stable. Rows that share id 0 sort
        ' by type, as in PIT5, PIT5L, PPE, VAT7 below. concat turns nulls into empty fields.
        Return MainRows("select concat(dek_typ, '|', dek_id_deklaracja, '|', dek_rm, '|', dek_termin, '|', dek_nrrach, '|', dek_kwota1, '|', dek_kwota2, '|',
            dek_kwota3, '|', dek_erpid, '|', dek_wspolnik_nip) from Deklaracje where dek_frmid = ? order by dek_id_deklaracja, dek_typ", firm)
    End Function

    ' A Płatnik database with payer 91's declarations of last month: W and Z are taken, N is not.
    Private Shared Function T9Platnik() As Integer
        ' Per the assertions, 9100001 (W) and 9100002 (Z) are imported and 9100003 (N) is not.
        ' Their third column, '3' and '2', matches due days 15 and 20 in the expected rows.
        PlatnikDatabase("t9platnik", "INSERT INTO PLATN_RACHBANK_NRS (ID_PLATNIK, NR_RACH_BANK) VALUES (91, '83101010230000261395100000')",
            $"INSERT INTO ZUSDRA (ID_DOKUMENT, ID_PLATNIK, I_1_TERMINDEKIRAP, I_2_2OKRESDEKLAR, STATUSPT, IX_2_KWDOZAPLATY) VALUES
                (9100001, 91, '3', '{Rm}', 'W', 1234.5), (9100002, 91, '2', '{Rm}', 'Z', 99), (9100003, 91, '2', '{Rm}', 'N', 1)")
        ' The source row points at the database just made. Its new pl_id links the firm, whose
        ' payer id inside that database is 91.
        MainSql("insert into BazyPlatnik (pl_typ, pl_nazwa, pl_connectionstring, pl_status) values ('SQL', 'T9', 'Provider=SQLOLEDB; Data Source=localhost; Initial Catalog=t9platnik; Integrated Security=SSPI', 0)")
        Return T9Firm("T9-Platnik", Nothing, Nothing, Nothing, MainSql("select max(pl_id) from BazyPlatnik"), 91)
    End Function

    <Fact>
    Public Sub ImportPlatnik_InsertsDraOfLastMonthOnce()
        WithT9(Sub(f)
                   ' Removes earlier copies of both ids. The row added next for another firm
                   ' shares id 9100001 and must not keep this firm's copy out.
                   MainSql("delete from Deklaracje where dek_id_deklaracja in (9100001, 9100002)")
                   ' Another firm's DRA from its own Płatnik database has the same id.
                   MainSql("insert into Deklaracje (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_erpid) values ('DRA', 9100001, 0, ?, 0)", T9Firm("T9-Inna", Nothing, Nothing, Nothing))
                   Dim firm = T9Platnik()
                   ' Called twice; the second call must add nothing.
                   f.get_new_deklaracje_Platnik()
                   f.get_new_deklaracje_Platnik()
                   ' Due dates are expected in the current month: termin is this month's
                   ' year-month prefix, and only the day varies.
                   Dim termin = Now.ToString("yyyy-MM-")
                   ' 1234.5 is stored as 1234.50. kwota2, kwota3 and the partner NIP stay empty,
                   ' and dek_erpid is 0.
                   Assert.Equal({$"DRA|9100001|{Rm}|{termin}15|83101010230000261395100000|1234.50|||0|", $"DRA|9100002|{Rm}|{termin}20|83101010230000261395100000|99.00|||0|"}, T9Imported(firm))
               End Sub)
    End Sub

    <Fact>
    Public Sub FirmLimit_StopsImport_AndShowsLicenseOffLimit()
        WithT9(Sub(f)
                   MainSql("delete from Deklaracje where dek_id_deklaracja in (9100001, 9100002)")
                   Dim firm = T9Platnik()
                   ' The limit equals the firms already counted, so the import stops after one
                   ' declaration and the off-limit button shows.
                   f.MAX_NUMBER_OF_FIRMS = f.NumberOfFirmsUsed()
                   f.get_new_deklaracje_Platnik()
                   Assert.Equal(1, T9Imported(firm).Length)
                   Assert.True(f.btnLicenseOffLimit.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportErpSql_OptimaInsertGtEnova_InsertLastMonthsDeclarationsOnce()
        ' first is the first day of last month as text. okres is that month's Polish name followed
        ' by the year, the period text one source's rows carry.
        Dim first = New Date(Prev.Year, Prev.Month, 1).ToString("yyyy-MM-dd")
        Dim okres = {"styczeń", "luty", "marzec", "kwiecień", "maj", "czerwiec", "lipiec", "sierpień", "wrzesień", "październik", "listopad", "grudzień"}(Prev.Month - 1) & " " & Prev.Year
        ' Expected from this source is only 9200001: last month, type 1, amount 500, element value
        ' 20 and a bank event with an account. 9200002 (type 5) and 9200003 (this month) are
        ' expected to be skipped.
        T9Database("t9optima", "CREATE SCHEMA CDN",
            "CREATE TABLE CDN.DeklNag (DkN_DkNID int, DkN_RokMiesiac int, DkN_TypDeklar int, DkN_Numer int, DkN_Kwota money)",
            "CREATE TABLE CDN.DeklElem (DkE_DkNID int, DkE_Numer int, DkE_WartoscL money, DkE_WartoscTekst nvarchar(50))",
            "CREATE TABLE CDN.BnkZdarzenia (BZd_DokumentID int, BZd_DokumentTyp int, BZd_Termin datetime, BZd_RachunekNr nvarchar(40))",
            $"INSERT INTO CDN.DeklNag VALUES (9200001, {Prev:yyyyMM}, 1, 1, 500), (9200002, {Prev:yyyyMM}, 5, 2, 7), (9200003, {Today:yyyyMM}, 2, 3, 8)",
            "INSERT INTO CDN.DeklElem VALUES (9200001, 15200, 20, NULL)",
            "INSERT INTO CDN.BnkZdarzenia VALUES (9200001, 6, '2030-01-25', '11 1010 1010 0000 0000 0000 0001')")
        ' Expected from this source are 9300001 (template 418, approved package 1) and 9300003
        ' (template 441). Left out are 9300002, whose package 2 is not approved, and 9300004,
        ' whose period text ends in ' x'.
        T9Database("t9insert", "CREATE TABLE dekl__Ewid (de_id int, de_idWzorca int, de_Okres nvarchar(30), de_DoZaplaty money, de_DoPrzeniesienia money, de_OkresOd datetime, de_Nadwyzka money)",
            "CREATE TABLE dekl_Pole (dp_NrPola int, dp_IdDeklaracji int, dp_Wartosc nvarchar(20))",
            "CREATE TABLE rb__RachBankowy (rb_Numer nvarchar(40), rb_Status nvarchar(1), rb_TypObiektu int, rb_IdObiektu int, rb_IndywidualnyPodatkowy int, rb_IndywPodatkowyWspolnik int)",
            "CREATE TABLE is__Instytucja (is_Id int)",
            "CREATE TABLE adr__Ewid (adr_IdObiektu int, adr_TypAdresu int, adr_NazwaPelna nvarchar(100))",
            "CREATE TABLE jpk_Plik (jpk_IdPaczki int, jpk_IdDeklaracji int)",
            "CREATE TABLE jpk_Paczka (jpkp_Id int, jpkp_Zatwierdzona bit)",
            $"INSERT INTO dekl__Ewid VALUES (9300001, 418, '{okres}', 300, 40, '{first}', 0), (9300002, 418, '{okres}', 1, 0, '{first}', 0),
                (9300003, 441, '{okres}', 150, 0, '{first}', 0), (9300004, 401, '{okres} x', 9, 0, '{first}', 0)",
            "INSERT INTO jpk_Plik VALUES (1, 9300001), (2, 9300002)", "INSERT INTO jpk_Paczka VALUES (1, 1), (2, 0)",
            "INSERT INTO rb__RachBankowy VALUES ('22 1010 0000 0000 0000 0000 0002', 'A', 3, 1, 1, 1)")
        ' Expected from this source are 9400001, with a 77.5 payment to party 5 whose account is
        ' listed, and 9400002, with no payment row. 9400003 has Bufor 1 and is left out.
        T9Database("t9enova", "CREATE TABLE Deklaracje (ID int, NumerPelny nvarchar(40), Typ int, NumerNumer int, OkresFrom datetime, Bufor int)",
            "CREATE TABLE Platnosci (Dokument int, DokumentType nvarchar(20), Termin datetime, KwotaValue money, SposobZaplaty int, Podmiot int, PodmiotType nvarchar(20))",
            "CREATE TABLE Zaplaty (ID int, Opis nvarchar(20))",
            "CREATE TABLE RachBankPodmiot (PodmiotType nvarchar(20), Podmiot int, Priorytet int, RachunekNumerNumer nvarchar(40))",
            $"INSERT INTO Deklaracje VALUES (9400001, 'VAT7/1', 8100, 1, '{first}', 0), (9400002, 'PIT4R/2', 1000, 2, '{first}', 0), (9400003, 'CIT8/3', 1700, 3, '{first}', 1)",
            "INSERT INTO Platnosci VALUES (9400001, 'Deklaracje', NULL, 77.5, 1, 5, 'US')",
            "INSERT INTO RachBankPodmiot VALUES ('US', 5, 0, '33 1010 0000 0000 0000 0000 0003')")
        WithT9(Sub(f)
                   ' Clears earlier imports for these id ranges; 1, 3 and 4 are the dek_erpid
                   ' values the expected rows carry.
                   MainSql("delete from Deklaracje where dek_erpid in (1, 3, 4) and dek_id_deklaracja between 9200001 and 9400003")
                   Dim serwer = T9Server("SQL", "localhost", ErpFragment)
                   Dim optima = T9Firm("T9-Optima", "Comarch ERP Optima", "t9optima", serwer)
                   Dim insert = T9Firm("T9-InsertGT", "Insert GT", "t9insert", serwer)
                   Dim enova = T9Firm("T9-Enova", "Soneta Enova", "t9enova", serwer)
                   ' Firms of the same ERP hold declarations with the same ids (here in one database).
                   Dim drugie = {T9Firm("T9-Optima2", "Comarch ERP Optima", "t9optima", serwer), T9Firm("T9-InsertGT2", "Insert GT", "t9insert", serwer), T9Firm("T9-Enova2", "Soneta Enova", "t9enova", serwer)}
                   ' Each import runs twice in a row. Two methods read the second source, and
                   ' between them they yield its VAT7 and PIT5 rows.
                   For i = 1 To 2
                       f.get_new_deklaracje_Optima()
                       f.get_new_deklaracje_JPKV7_InsertGT()
                       f.get_new_deklaracje_InsertGT()
                       f.get_new_deklaracje_enova()
                   Next
                   Dim termin = Now.ToString("yyyy-MM-")
                   ' 500.00 is the header amount, 20.00 the element value and the account comes
                   ' from the bank event; kwota3 is 0.00 and dek_erpid is 1.
                   Assert.Equal({$"VAT7|9200001|{Rm}|{termin}25|11 1010 1010 0000 0000 0000 0001|500.00|20.00|0.00|1|"}, T9Imported(optima))
                   ' 40.00 is 9300001's de_DoPrzeniesienia; both rows carry the account whose
                   ' status is 'A'.
                   Assert.Equal({$"VAT7|9300001|{Rm}|{termin}25|22 1010 0000 0000 0000 0000 0002|300.00|40.00|0.00|3|",
                                 $"PIT5|9300003|{Rm}|{termin}20|22 1010 0000 0000 0000 0000 0002|150.00|0.00|0.00|3|"}, T9Imported(insert))
                   ' kwota2 and kwota3 stay empty here. 9400002 has no payment, so its account is
                   ' empty and its amount 0.00.
                   Assert.Equal({$"VAT7|9400001|{Rm}|{termin}25|33 1010 0000 0000 0000 0000 0003|77.50|||4|",
                                 $"PIT4|9400002|{Rm}|{termin}20||0.00|||4|"}, T9Imported(enova))
                   ' The second firm of each source must get identical rows, so a declaration id
                   ' already stored for one firm doesn't block another.
                   Assert.Equal({T9Imported(optima), T9Imported(insert), T9Imported(enova)}, drugie.Select(AddressOf T9Imported))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportBuchalterAndRaks_InsertLastMonthsDeclarationsOnce()
        ' folder holds the dBASE files; yy, last month's two-digit year, ends each file name.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "T9Buchalter"), yy = Prev.ToString("yy")
        IO.Directory.CreateDirectory(folder)
        ' Field specs read name, type, length and optional decimals. O40, O47 and O45 become
        ' kwota1 to kwota3 (1000, 50, 30); the second record has month 13 and is not expected.
        WriteDbf(IO.Path.Combine(folder, $"B5V7MC{yy}.DBF"), {"ROK N 4", "MIE N 2", "O40 N 12 2", "O47 N 12 2", "O45 N 12 2"}, {Prev.Year, Prev.Month, 1000, 50, 30}, {Prev.Year, 13, 1, 1, 1})
        ' Only T9K1's record with 300 is expected: T9K2's has no amount and T9K3's is month 13.
        WriteDbf(IO.Path.Combine(folder, $"B5PITM{yy}.DBF"), {"MIE N 2", "R53 N 12 2", "KOD C 10"}, {Prev.Month, 300, "T9K1"}, {Prev.Month, Nothing, "T9K2"}, {13, 5, "T9K3"})
        ' Only T9K1's 200 is expected; T9K2's record with 9 is left out.
        WriteDbf(IO.Path.Combine(folder, $"B5PILM{yy}.DBF"), {"MIE N 2", "R32 N 12 2", "KOD C 10", "R47 N 12 2"}, {Prev.Month, 200, "T9K1", 1}, {Prev.Month, 9, "T9K2", Nothing})
        WriteDbf(IO.Path.Combine(folder, $"B5RYZM{yy}.DBF"), {"MIE N 2", "RNA N 12 2", "KOD C 10"}, {Prev.Month, 40, "T9K1"})
        Const raks = "/var/lib/firebird/3.0/data/T9raks"
        ' 9500001 and 9500002 fall in last month with NIP 9990000001 and are expected. 9500003 is
        ' this month and 9500004 has another NIP, so both are left out.
        Dim raksConn = RaksDatabase(raks, "CREATE TABLE R3_DEFINICJE_DEKLARACJI (ID integer, NAZWA varchar(40))",
            "CREATE TABLE R3_DEKLARACJE (ID integer, ID_DEFINICJI_DEKLARACJI integer, DATA_DEKLARACJI varchar(30), PODATEK numeric(15,2), NIP varchar(20))",
            "INSERT INTO R3_DEFINICJE_DEKLARACJI VALUES (1, 'VAT-7')", "INSERT INTO R3_DEFINICJE_DEKLARACJI VALUES (2, 'PIT-4R')",
            $"INSERT INTO R3_DEKLARACJE VALUES (9500001, 1, '{Prev:yyyy-MM}-30', 700, '9990000001')",
            $"INSERT INTO R3_DEKLARACJE VALUES (9500002, 2, '{Prev:yyyy-MM}-15', 80, '9990000001')",
            $"INSERT INTO R3_DEKLARACJE VALUES (9500003, 1, '{Today:yyyy-MM}-01', 1, '9990000001')",
            $"INSERT INTO R3_DEKLARACJE VALUES (9500004, 1, '{Prev:yyyy-MM}-30', 2, '1112223334')")
        WithT9(Sub(f)
                   ' 5 is the dek_erpid the expected rows of these two sources carry.
                   MainSql("delete from Deklaracje where dek_erpid = 5 and dek_id_deklaracja between 9500001 and 9500004")
                   ' The server row for the dBASE folder carries a Jet connection string, and the
                   ' firm's database name is the folder itself.
                   Dim buchalter = T9Firm("T9-Buchalter", "BUCHALTER", folder, T9Server("BUCHALTER", folder, "Provider=Microsoft.Jet.OLEDB.4.0; Extended Properties=dBASE IV; Data Source=" & folder & "; "))
                   Dim raksServer = T9Server("RAKS", raks, raksConn)
                   Dim raksFirm = T9Firm("T9-Raks", "RAKS", raks & "\RAKS3000.fdb", raksServer)
                   Dim raksFirm2 = T9Firm("T9-Raks2", "RAKS", raks & "\RAKS3000.fdb", raksServer)
                   For i = 1 To 2
                       f.get_new_deklaracje_BUCHALTER()
                       f.get_new_deklaracje_RAKS()
                   Next
                   Dim termin = Now.ToString("yyyy-MM-")
                   ' These rows all have id 0 and sort by type. The last field is the KOD value on
                   ' the PIT-type rows and empty on VAT7, and dek_erpid is 2.
                   Assert.Equal({$"PIT5|0|{Rm}|{termin}20||300.00|0.00|0.00|2|T9K1", $"PIT5L|0|{Rm}|{termin}20||200.00|0.00|0.00|2|T9K1",
                                 $"PPE|0|{Rm}|{termin}20||40.00|0.00|0.00|2|T9K1", $"VAT7|0|{Rm}|{termin}25||1000.00|50.00|30.00|2|"}, T9Imported(buchalter))
                   Assert.Equal({$"VAT7|9500001|{Rm}|{termin}25||700.00|0.00|0.00|5|", $"PIT4R|9500002|{Rm}|{termin}20||80.00|0.00|0.00|5|"}, T9Imported(raksFirm))
                   ' Two firms on the same Firebird file and NIP must get the same two
                   ' declarations.
                   Assert.Equal(T9Imported(raksFirm), T9Imported(raksFirm2))
               End Sub)
    End Sub

    ' Two unsent declarations of a T9 firm (ZUS and tax); returns the firm.
    Private Shared Function T9Unsent() As Integer
        ' DRA has amount 812.5 and an empty account; VAT7 has account '44 1010' and amount 20.
        ' Both cover period 102026, shown as 10/2026 in the e-mails below.
        Dim firm = T9Firm("T9-Wysylka", Nothing, Nothing, Nothing)
        MainSql("insert into Deklaracje (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_erpid)
            values ('DRA', 0, 0, ?, '102026', '2026-11-15', 'Deklaracja ZUS', '', 812.5, 0), ('VAT7', 0, 0, ?, '102026', '2026-11-25', 'Deklaracja VAT7', '44 1010', 20, 1)", firm, firm)
        Return firm
    End Function

    <Fact>
    Public Sub Bell_BehindLicence_TakesOverSending_RunsOnePass_SecondClickCancels()
        WithT9(Sub(f)
                   ' Fills the SMTP settings 101 to 106 and the SMS settings 301 to 303. The else
                   ' branch writes '_' into setting 201, the sending host.
                   MainSql("update Ustawienia set ust_wartosc = case ust_typ when 101 then 'biuro@example.test' when 102 then 'Biuro' when 103 then 'biuro@example.test' when 104 then 'haslo123'
                       when 105 then 'smtp.example.test' when 106 then '587' when 301 then 'token-testowy-123' when 302 then 'Biuro' when 303 then '[TYP_DEKLARACJI] [KWOTA]' else '_' end
                       where ust_typ between 101 and 106 or ust_typ between 301 and 303 or ust_typ = 201")
                   f.CheckSystemControl1.chkSMS.Checked = True
                   f.CheckSystemControl1.chkLicencja.Checked = True
                   ' The worker reports to the thread pool here (the test's window has a thread of its own).
                   Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
                   ' The queue is concurrent because progress arrives on pool threads while the
                   ' test thread reads it.
                   Dim stages As New Collections.Concurrent.ConcurrentQueue(Of Integer)
                   AddHandler f.bgwFindNewDeklaracje.ProgressChanged, Sub(o, e) stages.Enqueue(e.ProgressPercentage)
                   ' A pass with both channels, then one with only the SMS gateway set up.
                   For Each email In {True, False}
                       f.CheckSystemControl1.chkEmail.Checked = email
                       Dim firm = T9Unsent()
                       ' before marks where this pass's reports begin, so Skip(before) sees only
                       ' them.
                       Dim before = stages.Count
                       ' No workstation sends ("_"), so this one takes over without a question.
                       Assert.Equal(0, ClickClosingMessages(f.btnBell))
                       ' The click claims sending for this machine: setting 201 now holds its host
                       ' name.
                       Assert.Equal(f.hostName, MainSql("select ust_wartosc from Ustawienia where ust_typ = 201"))
                       ' The loop shares the main connection, so nothing else reads the database until it waits.
                       Dim until = Now.AddSeconds(60)
                       ' Waits up to 60 seconds for a report of 90 in this pass, pumping messages
                       ' so the window keeps working.
                       While Not stages.Skip(before).Contains(90) AndAlso Now < until
                           Application.DoEvents()
                       End While
                       ' Stage 35 is expected only with e-mail ticked; the other stages are
                       ' expected in both passes.
                       Assert.All(If(email, {10, 20, 30, 35, 40, 45}, {10, 20, 30, 40, 45}), Sub(x) Assert.Contains(x, stages.Skip(before)))
                       ' Both declarations get an SMS id. E-mail ids are set in the first pass and
                       ' stay null in the SMS-only pass.
                       Assert.Equal(2, MainSql("select count(*) from Deklaracje where dek_frmid = ? and dek_SMS_id > 0 and dek_email_id " & If(email, "> 0", "is null"), firm))
                       ' The second click cancels. The worker must stop within 10 seconds and hand
                       ' sending back by writing '_' into 201.
                       f.btnBell.PerformClick()
                       until = Now.AddSeconds(10)
                       While f.bgwFindNewDeklaracje.IsBusy AndAlso Now < until
                           Application.DoEvents()
                       End While
                       Assert.False(f.bgwFindNewDeklaracje.IsBusy)
                       Assert.Equal("_", MainSql("select ust_wartosc from Ustawienia where ust_typ = 201"))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SendEmail_FillsEveryPlaceholder_AndLinksPowiadomienia()
        WithT9(Sub(f)
                   ' The else branch sets 106, the port, to 587.
                   MainSql("update Ustawienia set ust_wartosc = case ust_typ when 101 then 'biuro@example.test' when 102 then 'Biuro' when 103 then 'biuro@example.test'
                       when 104 then 'haslo123' when 105 then 'smtp.example.test' else '587' end where ust_typ between 101 and 106")
                   Dim firm = T9Unsent()
                   Dim start = Now.AddSeconds(-1)
                   ' The templates with ust_id 2 and 3 are saved here and put back in Finally,
                   ' since both are overwritten below.
                   Dim szablony = MainRows("select ust_wartosc from Ustawienia where ust_id in (2, 3) order by ust_id")
                   ' Both templates get one line holding seven placeholders.
                   MainSql("update Ustawienia set ust_wartosc = ? where ust_id in (2, 3)", "[TYP_DEKLARACJI] [DEKL_OKRES_PL] [DANE_INDETYF] [NRS_RACHUNEK] [KWOTA1] [DP] [MP]")
                   Try
                       f.Send_email_deklaracja()
                   Finally
                       MainSql("update Ustawienia set ust_wartosc = case ust_id when 2 then ? else ? end where ust_id in (2, 3)", szablony(0), szablony(1))
                   End Try
                   ' For DRA: the type gives 'Deklaracja ZUS' and period 102026 gives '10/2026'.
                   ' The firm name follows, then '(brak płatności)' for the empty account. 812.5
                   ' becomes 812.50, followed by the due day 15 and the due month in capitals.
                   ' pow_sposob_wysylki is 1 for e-mail.
                   Assert.Equal({"Deklaracja ZUS za okres 10/2026|Deklaracja ZUS 10/2026 T9-Wysylka (brak płatności) 812.50 15 LISTOPAD|1",
                                 "Deklaracja VAT7 za okres 10/2026|Deklaracja VAT7 10/2026 T9-Wysylka 44 1010 20.00 25 LISTOPAD|1"},
                                MainRows("select concat(p.pow_tytul, '|', p.pow_tresc, '|', p.pow_sposob_wysylki) from Deklaracje d join Powiadomienia p on p.pow_id = d.dek_email_id
                                    where d.dek_frmid = ? and p.pow_id_deklaracja = d.dek_id order by d.dek_id", firm))
                   ' Exactly two mails written after start must be addressed to the firm's
                   ' lower-cased address.
                   Assert.Equal(2, IO.Directory.GetFiles(StubsData & "smtp/mail").Count(Function(m) IO.File.GetLastWriteTime(m) > start AndAlso IO.File.ReadAllText(m).Contains("To: t9-wysylka@example.test")))
               End Sub)
    End Sub

    <Fact>
    Public Sub SendSms_ThroughSmsApi_LogsAndLinksPowiadomienia()
        WithT9(Sub(f)
                   ' Template 303 uses [FIRMA], [TYP_DEKLARACJI], [DEKL_OKRES], [KWOTA] and
                   ' [TERMIN]; 301 is the gateway token and 302 the sender.
                   MainSql("update Ustawienia set ust_wartosc = case ust_typ when 301 then 'token-testowy-123' when 302 then 'Biuro' else '[FIRMA]: [TYP_DEKLARACJI] [DEKL_OKRES] [KWOTA] do [TERMIN]' end where ust_typ between 301 and 303")
                   Dim firm = T9Unsent()
                   ' Its awaits go on as in the sending loop's worker thread, which has no synchronization context.
                   Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
                   ' send_SMS_deklaracja returns a task. The loop pumps messages until the task
                   ' completes, and Wait then rethrows any failure.
                   Dim send = Sub()
                                  Dim sending = f.send_SMS_deklaracja()
                                  While Not sending.IsCompleted
                                      Application.DoEvents()
                                  End While
                                  sending.Wait()
                              End Sub
                   ' A gateway that refuses the token texts nothing and logs nothing; the next run sends.
                   MainSql("update Ustawienia set ust_wartosc = 'zly-token' where ust_typ = 301")
                   send()
                   ' With the refused token, neither declaration gets an SMS id.
                   Assert.Equal(0, MainSql("select count(*) from Deklaracje where dek_frmid = ? and dek_SMS_id is not null", firm))
                   MainSql("update Ustawienia set ust_wartosc = 'token-testowy-123' where ust_typ = 301")
                   send()
                   ' In the SMS text the period stays 102026, the amount has two decimals and the
                   ' due date reads year-month-day. pow_sposob_wysylki is 2 for SMS.
                   Assert.Equal({"SMS - Deklaracja ZUS - 102026|T9-Wysylka: Deklaracja ZUS 102026 812.50 do 2026-11-15|2", "SMS - Deklaracja VAT7 - 102026|T9-Wysylka: Deklaracja VAT7 102026 20.00 do 2026-11-25|2"},
                                MainRows("select concat(p.pow_tytul, '|', p.pow_tresc, '|', p.pow_sposob_wysylki) from Deklaracje d join Powiadomienia p on p.pow_id = d.dek_SMS_id
                                    where d.dek_frmid = ? and p.pow_id_deklaracja = d.dek_id order by d.dek_id", firm))
                   ' The gateway log's last two lines are this run's two messages.
                   Dim log = IO.File.ReadLines(StubsData & "smsapi/messages.jsonl").Reverse().Take(2).ToArray()
                   ' The phone 600900900 must go out with the 48 prefix.
                   Assert.All(log, Sub(m) Assert.Contains("""number"":""48600900900"",", m))
                   Assert.All(log, Sub(m) Assert.Contains("""test"":false", m))
                   ' Exactly one of the two is the VAT7 text; the other is the DRA one.
                   Assert.Single(log, Function(m) m.Contains("""message"":""T9-Wysylka: Deklaracja VAT7 102026 20.00 do 2026-11-25"""))
               End Sub)
    End Sub

    <Fact>
    Public Sub History_FiltersByChannelFirmAndTitle_ButtonShowsMessage()
        WithT9(Sub(f)
                   ' Two e-mails and one SMS of T9-Historia, plus one e-mail of T9-Inna that the
                   ' firm filter must drop.
                   MainSql("insert into Powiadomienia (pow_frm_akronim, pow_tytul, pow_tresc, pow_sposob_wysylki) values
                       ('T9-Historia', 'Deklaracja ZUS za okres 10/2026', '<p>mail ZUS</p>', 1), ('T9-Historia', 'Deklaracja VAT7 za okres 10/2026', '<p>mail VAT</p>', 1),
                       ('T9-Historia', 'SMS - Deklaracja ZUS', 'sms ZUS', 2), ('T9-Inna', 'Deklaracja ZUS za okres 10/2026', 'inna', 1)")
                   Dim h = f.MainMessagesSentList1
                   ' Filters are set before the history opens, so the first listing shows only
                   ' T9-Historia's e-mails.
                   h.txtKontrahent.Text = "T9-Hist"
                   h.chkEmail.Checked = True
                   h.chkSMS.Checked = False
                   f.btnHistoria.PerformClick()
                   ' Column 10 holds the message body; the grid's new-row placeholder is skipped.
                   Dim shown = Function() h.dgvListaPowiadomienia.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(10).Value.ToString()).ToArray()
                   Assert.Equal({"<p>mail VAT</p>", "<p>mail ZUS</p>"}, shown())
                   h.chkSMS.Checked = True
                   h.txtTytul.Text = "ZUS"
                   ' This button reapplies the filters. With both channels and title 'ZUS', the
                   ' SMS and the ZUS e-mail remain.
                   h.Guna2Button3.PerformClick()
                   Assert.Equal({"sms ZUS", "<p>mail ZUS</p>"}, shown())

                   ' Row 1 is the ZUS e-mail. Its column 0 is a button cell, and the protected
                   ' content-click handler is invoked through reflection to show the body in the
                   ' web view.
                   Dim cell = h.dgvListaPowiadomienia.Rows(1).Cells(0)
                   Assert.IsType(Of DataGridViewButtonCell)(cell)
                   h.dgvListaPowiadomienia.CurrentCell = cell
                   h.dgvListaPowiadomienia.GetType().GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(h.dgvListaPowiadomienia, {New DataGridViewCellEventArgs(0, 1)})
                   Assert.True(h.WebView21.Visible)
                   Assert.Contains("<p>mail ZUS</p>", h.WebView21.Document)
               End Sub)
    End Sub

    <Fact>
    Public Sub SmtpScreen_WrongPasswordFails_ThenTestMailLogsInWithUserNameAndTicksEmail()
        WithT9(Sub(f)
                   ' The program reads podatki.txt from the current folder, its own when started from there.
                   IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
                   f.btnKonfiguracja.PerformClick()
                   f.Ustawienia1.btnEmail.PerformClick()
                   ' Configuration, then e-mail settings, then the SMTP screen, as a user reaches
                   ' it.
                   f.EmailUstawienia1.btnSMTP.PerformClick()
                   Dim s = f.SmtpServer1
                   s.txtSenderEmail.Text = "kasia@example.test"
                   s.txtSenderName.Text = "Biuro T9"
                   s.txtSMTPUserName.Text = "biuro@example.test"
                   s.txtSMTPAddress.Text = "smtp.example.test"
                   s.txtSMTPPort.Text = "587"
                   s.txtSMTPPassword.Text = "zle-haslo"
                   ' Unticked first, so the pass below shows that a successful test mail ticks it.
                   f.CheckSystemControl1.chkEmail.Checked = False
                   ' A wrong password gives one message and leaves e-mail unticked, yet the typed
                   ' password is already saved in setting 104.
                   Assert.Equal(1, ClickClosingMessages(s.Guna2Button5))
                   Assert.False(f.CheckSystemControl1.chkEmail.Checked)
                   Assert.Equal("zle-haslo", MainSql("select ust_wartosc from Ustawienia where ust_typ = 104"))

                   Dim start = Now.AddSeconds(-1)
                   s.txtSMTPPassword.Text = "haslo123"
                   ' With the right password there is again one message; e-mail is ticked, the
                   ' SMTP wizard button hides and exactly one test mail arrives.
                   Assert.Equal(1, ClickClosingMessages(s.Guna2Button5))
                   Assert.True(f.CheckSystemControl1.chkEmail.Checked)
                   Assert.False(f.btnWizardSMTP.Visible)
                   Assert.Single(IO.Directory.GetFiles(StubsData & "smtp/mail").Where(Function(m) IO.File.GetLastWriteTime(m) > start AndAlso IO.File.ReadAllText(m).Contains("Subject: Email testowy z programu")))
               End Sub)
    End Sub
End Class
