Imports FirebirdSql.Data.FirebirdClient
Imports RenraRex

' The accounting sources of the configuration menu on fixtures the tests make: a Płatnik database on
' the PostgreSQL stand-in, a Buchalter folder of .dbf files and a RAKS database on the Firebird
' server (bash stubs/setup first).
Partial Public Class ProgramTests

    ''' <summary>
    ''' A Płatnik database on the stand-in's server with the tables the program reads (PLATNIK,
    ''' ZUSDRA, PLATN_RACHBANK_NRS), then the given statements.
    ''' </summary>
    Friend Shared Sub PlatnikDatabase(name As String, ParamArray sql() As String)
        OnMaster("DROP DATABASE IF EXISTS " & name)
        OnMaster("CREATE DATABASE " & name)
        ' The connection is made through Ole, so it is the program's own OleDb class that creates
        ' the tables, the same class the Płatnik screen later reads them with.
        Dim c = Ole("OleDbConnection", "Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=" & name & ";Integrated Security=SSPI")
        c.Open()
        ' The three fixed tables are created before the caller's statements because Concat keeps
        ' the order, so the caller's statements can insert into them.
        For Each s In {"CREATE TABLE PLATNIK (id int, NAZWASKR nvarchar(40), NIP nvarchar(20))",
            "CREATE TABLE ZUSDRA (ID_DOKUMENT int, ID_PLATNIK int, I_1_TERMINDEKIRAP nvarchar(2), I_2_2OKRESDEKLAR nvarchar(6),
                STATUSPT nvarchar(1), II_1_NIP nvarchar(10), II_2_REGON nvarchar(14), II_3_PESEL nvarchar(11), IV_32_KWSKSPOL money,
                V_5_LKWDOPOTRDRA money, VI_2_KWDOZAPP_VI money, VII_1_KWSKDPRZPL money, VII_4_KWZAP money, VIII_3_KWZAPL_VIII money,
                IX_2_KWDOZAPLATY money, IX_3_SSKLADFEP money)",
            "CREATE TABLE PLATN_RACHBANK_NRS (ID_PLATNIK int, NR_RACH_BANK nvarchar(34), LACZ_DOPLATA money, LACZ_ZWROT money)"}.Concat(sql)
            Ole("OleDbCommand", s, c).ExecuteNonQuery()
        Next
        c.Close()
    End Sub

    ''' <summary>
    ''' Writes a dBASE III file: fields as "NAME TYPE LENGTH [DECIMALS]" (C, N, D, L), then one array
    ''' of values (String, number, Date, Boolean or Nothing) a record. Text is in code page 852.
    ''' </summary>
    Friend Shared Sub WriteDbf(file As String, fields() As String, ParamArray records()() As Object)
        ' Each field spec splits on single spaces into name, type letter, length and an optional
        ' decimal count: "NAZ C 30" gives {"NAZ", "C", "30"}, with no fourth part, so the decimals
        ' are 0.
        Dim f = fields.Select(Function(x) x.Split(" "c)).ToList()
        Dim cp852 = Text.Encoding.GetEncoding(852)
        ' File.Create replaces a file left by an earlier run, so every call writes the whole table
        ' afresh.
        Using w As New IO.BinaryWriter(IO.File.Create(file))
            ' After the four leading bytes, records.Length is an Integer, so BinaryWriter writes
            ' the record count as four little-endian bytes.
            w.Write(New Byte() {3, 124, 1, 1}) : w.Write(records.Length)
            ' The header length is the 32-byte file header, plus 32 bytes for each field
            ' descriptor, plus the 0x0D byte written after them. Two fields give 33 + 64 = 97. The
            ' record length is the field lengths plus one flag byte: 30 + 40 + 1 = 71. The 20 zero
            ' bytes fill the file header to 32 bytes (4 + 4 + 2 + 2 + 20).
            w.Write(CShort(33 + 32 * f.Count)) : w.Write(CShort(1 + f.Sum(Function(x) CInt(x(2))))) : w.Write(New Byte(19) {})
            For Each x In f
                ' Each descriptor is 32 bytes. The name is at offset 0, the type letter at 11, the
                ' length at 16 and the decimal count at 17, and the rest stays zero. A name must
                ' therefore fit in the 11 bytes before the type letter.
                Dim d(31) As Byte
                Text.Encoding.ASCII.GetBytes(x(0)).CopyTo(d, 0)
                d(11) = AscW(x(1)) : d(16) = CByte(x(2)) : d(17) = CByte(If(x.Length > 3, x(3), 0))
                w.Write(d)
            Next
            ' This byte ends the descriptor list; it is the 1 in 33 + 32 * fields.
            w.Write(CByte(&HD))
            For Each r In records
                ' Each record starts with a space, the not-deleted flag, which is the extra byte
                ' counted in the record length.
                w.Write(CByte(32))
                For i = 0 To f.Count - 1
                    Dim v = r(i)
                    ' Nothing becomes an empty string, a Date becomes yyyyMMdd, and a Boolean
                    ' becomes T or F. Strings pass as they are. Any other value goes through CDec
                    ' with the field's decimal count in the invariant culture, so 10.5 in "KW N 8
                    ' 2" becomes "10.50" with a dot.
                    Dim s As String = If(v Is Nothing, "", If(TypeOf v Is Date, CDate(v).ToString("yyyyMMdd"), If(TypeOf v Is Boolean, If(v, "T", "F"),
                        If(TypeOf v Is String, v, CDec(v).ToString("F" & If(f(i).Length > 3, f(i)(3), "0"), Globalization.CultureInfo.InvariantCulture)))))
                    ' C fields are padded on the right and the other types on the left, up to the
                    ' field length. Nothing is cut, so each value must fit its field. Code page
                    ' 852 uses one byte per character, so "DRUGA ŁÓDŹ" is 10 bytes of its 20.
                    w.Write(cp852.GetBytes(If(f(i)(1) = "C", s.PadRight(CInt(f(i)(2))), s.PadLeft(CInt(f(i)(2))))))
                Next
            Next
            ' 0x1A after the last record ends the file.
            w.Write(CByte(&H1A))
        End Using
    End Sub

    ''' <summary>
    ''' A RAKS database on the local Firebird server at folder\RAKS3000.fdb, the path the program
    ''' makes of the folder, with AD_FIRMS, then the given statements. Returns its connection string.
    ''' </summary>
    Friend Shared Function RaksDatabase(folder As String, ParamArray sql() As String) As String
        ' The file path is the folder plus \RAKS3000.fdb, the same path the program builds from
        ' the folder typed on its screen. With pooling off, closing the connection releases the
        ' database.
        Dim cs = "User=SYSDBA;Password=masterkey;Database=" & folder & "\RAKS3000.fdb;DataSource=127.0.0.1;Port=3050;Charset=NONE;Pooling=false"
        ' Clearing the pools first drops any connection an earlier run left to this file, so the
        ' overwrite below can replace it.
        FbConnection.ClearAllPools()
        FbConnection.CreateDatabase(cs, overwrite:=True)
        Using c As New FbConnection(cs)
            c.Open()
            ' AD_FIRMS is created before the caller's inserts, which fill it in the given order.
            For Each s In {"CREATE TABLE AD_FIRMS (ID integer, NUMBER integer, SHORTNAME varchar(40), TAXID varchar(20), DB_EXISTS smallint)"}.Concat(sql)
                Using cmd As New FbCommand(s, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return cs
    End Function

    ''' <summary>
    ''' Each firm row is joined with '|' into one string, so a whole row compares in one assertion.
    ''' SQL Server's concat turns NULL into an empty part, which gives "…|-100|||" once the ERP
    ''' links are cleared. Callers append the NIP pattern and the closing quote.
    ''' </summary>
    Private Const Firms8 = "select concat(frm_nip, '|', frm_akronim, '|', frm_status, '|', frm_typ_erp, '|', frm_id_erp_bazy_konf, '|', frm_baza_erp_nazwa) from Firmy where frm_nip like '"

    ' Selects the grid's row of that id and clicks the screen's remove button.
    Private Shared Sub Remove8(grid As DataGridView, id As String, button As Button)
        ' row is a function rather than a value, so the second lookup sees the grid as it stands
        ' after the click. It matches the first cell's text to the id, and First throws when no
        ' row has it.
        Dim row = Function() grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString() = id)
        grid.CurrentCell = row().Cells(0)
        Assert.Equal(0, ClickClosingMessages(button))
        ' Column 3 of the row found again shows the removed state.
        Assert.Equal("Usunięty", row().Cells(3).Value)
    End Sub

    ''' <summary>
    ''' The screen is reached as a user reaches it: configuration, then the accounting-databases
    ''' submenu, then the given button, which must belong to the same form f.
    ''' </summary>
    Private Shared Sub OpenAccountingScreen(f As Form1, button As Button)
        f.btnKonfiguracja.PerformClick()
        f.Ustawienia1.btnBazyKsiegowe.PerformClick()
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub Platnik_SqlDatabase_ImportsPayers_UpdatesFirmWithSameNip_ThenRemoveMarksThem()
        UseMainDatabase()
        ' The NIPs are given with dashes. The expected rows show that they are stored as digits
        ' only, so the existing firm's 8110000001 matches the first payer.
        PlatnikDatabase("Platnik8", "INSERT INTO PLATNIK VALUES (7, 'Ósemka', '811-000-00-01'), (8, 'Nowa Ósemka', '811-000-00-02')")
        WithForm1(Sub(f)
                      ' The firm added by hand shares payer 7's NIP. The import therefore keeps
                      ' its name and status 1 and only links it, while payer 8 becomes a new firm
                      ' with status 0.
                      MainSql("delete from Firmy where frm_nip like '81100000%'; insert into Firmy (frm_akronim, frm_nip, frm_status) values (?, ?, 1)", "Ósemka z ręki", "8110000001")
                      f.btnKonfiguracja.PerformClick()
                      f.Ustawienia1.btnPlatnik.PerformClick()
                      Dim screen = f.CheckPlatnikDatabase1
                      screen.rbnSQL.Checked = True
                      screen.txtDataSourceSQL.Text = "localhost"
                      screen.txtInitialCatalog.Text = "Platnik8"
                      Assert.Equal(0, ClickClosingMessages(screen.Guna2Button5))
                      Assert.True(f.CheckSystemControl1.chkBazaPlatnik.Checked)
                      Dim id = MainRows("select max(pl_id) from BazyPlatnik")(0)
                      Dim firms = "select concat(frm_nip, '|', frm_akronim, '|', frm_status, '|', frm_bazaplatnik_id, '|', frm_id_platnik_w_bazie) from Firmy where frm_nip like '81100000%' order by 1"
                      ' The rows are sorted by the joined string, which means by NIP first. Each
                      ' row ends with the Płatnik database id and the payer id inside that
                      ' database.
                      Assert.Equal({$"8110000001|Ósemka z ręki|1|{id}|7", $"8110000002|Nowa Ósemka|0|{id}|8"}, MainRows(firms))

                      ' Removing the database sets its own status and every firm linked to it to
                      ' -100, but keeps the firms' links.
                      Remove8(screen.dgvListaBazPlatnik, id, screen.Guna2Button2)
                      Assert.Equal({"-100"}, MainRows("select pl_status from BazyPlatnik where pl_id = " & id))
                      Assert.Equal({$"8110000001|Ósemka z ręki|-100|{id}|7", $"8110000002|Nowa Ósemka|-100|{id}|8"}, MainRows(firms))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Platnik_AccessDatabase_IsRegistered_ThenItsImportEndsInAMessage()
        UseMainDatabase()
        WithForm1(Sub(f)
                      f.btnKonfiguracja.PerformClick()
                      f.Ustawienia1.btnPlatnik.PerformClick()
                      Dim screen = f.CheckPlatnikDatabase1
                      screen.rbnAccess.Checked = True
                      screen.txtDataSourceACCESS.Text = "C:\Płatnik\Platnik8.mdb"
                      screen.txtPasswordACCESS.Text = "haslo8"
                      ' The file does not exist, so the import ends in one closed message. The
                      ' database is still registered, as the next assertion shows.
                      Assert.Equal(1, ClickClosingMessages(screen.Guna2Button5))
                      ' The stored connection string is built from the path and the password, with
                      ' "; " after each part, including the last.
                      Assert.Equal({"ACCESS|Provider=Microsoft.Jet.OLEDB.4.0; Data Source=C:\Płatnik\Platnik8.mdb; Jet OLEDB:Database Password=haslo8; "},
                                   MainRows("select concat(pl_typ, '|', pl_connectionstring) from BazyPlatnik where pl_id = (select max(pl_id) from BazyPlatnik)"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub ErpSqlServer_InsertsFirmsOfItsErpDatabases_LinksPlatnikFirmWithSameNip_ThenRemoveUnlinksThem()
        UseMainDatabase()
        ' Each ERP database carries the tables the program recognises it by. The expected rows
        ' show that a new firm is named after its database, and that its NIP is the CDN.Firma
        ' value with the dashes removed.
        T9Database("erp14optima", "CREATE SCHEMA CDN", "CREATE TABLE CDN.SystemCDN (id int)", "CREATE TABLE CDN.Firma (Fir_Numer nvarchar(10), Fir_Wartosc nvarchar(40))",
                   "INSERT INTO CDN.Firma VALUES ('1100', 'Optima 14'), ('1101', '814-000-00-01')")
        ' Of the two adr__Ewid rows, only the one with adr_TypAdresu 8 yields a firm (8140000002).
        ' 8140000091 matches the query's pattern but is absent from the result.
        T9Database("erp14insert", "CREATE TABLE kh__Kontrahent (id int)", "CREATE TABLE adr__Ewid (adr_TypAdresu int, adr_NIP nvarchar(20))",
                   "INSERT INTO adr__Ewid VALUES (1, '8140000091'), (8, '814-000-00-02')")
        ' Of these NIP attributes, only 8140000003 appears in the result, where it links the firm
        ' already added by hand. The REGON row and the other values bring no firm.
        T9Database("erp14enova", "CREATE TABLE DokEwidencja (id int)", "CREATE TABLE CfgAttributes (ID int, Name nvarchar(20), StrValue nvarchar(20))",
                   "INSERT INTO CfgAttributes VALUES (1, 'NIP', '8140000093'), (2, 'NIP', '8140000003'), (3, 'NIP', '81400009  '), (4, 'REGON', '8140000094')")
        ' A Płatnik database that also holds kh__Kontrahent, and the adr__Ewid database below
        ' without it, both leave no firm in the result.
        PlatnikDatabase("erp14platnik", "CREATE TABLE kh__Kontrahent (id int)")
        T9Database("erp14inna", "CREATE TABLE adr__Ewid (adr_TypAdresu int, adr_NIP nvarchar(20))", "INSERT INTO adr__Ewid VALUES (8, '8140000095')")
        WithForm1(Sub(f)
                      ' A firm linked only to a Płatnik payer, with the same NIP as an Enova
                      ' attribute, keeps its name and status 1 when it is linked.
                      MainSql("delete from Firmy where frm_nip like '81400000%'; insert into Firmy (frm_akronim, frm_nip, frm_status, frm_id_platnik_w_bazie) values ('Enova z Płatnika', '8140000003', 1, 5)")
                      OpenAccountingScreen(f, f.AccountingDatabases1.btnSQL)
                      f.DbOptima1.txtDataSourceSQL.Text = "localhost"
                      Assert.Equal(0, ClickClosingMessages(f.DbOptima1.Guna2Button5))
                      Assert.True(f.CheckSystemControl1.chkSQL.Checked)
                      Dim id = MainRows("select max(sqls_id) from SQLServers where sqls_typ = 'SQL' and sqls_nazwa = 'localhost'")(0)
                      ' The columns are NIP, name, status, ERP type, the id of the SQLServers row
                      ' and the ERP database name. New firms get status 0.
                      Dim linked = {$"8140000001|erp14optima|0|Comarch ERP Optima|{id}|erp14optima", $"8140000002|erp14insert|0|Insert GT|{id}|erp14insert",
                                    $"8140000003|Enova z Płatnika|1|Soneta Enova|{id}|erp14enova"}
                      Assert.Equal(linked, MainRows(Firms8 & "81400000%' order by 1"))
                      ' The same server added again links no firm a second time.
                      Assert.Equal(0, ClickClosingMessages(f.DbOptima1.Guna2Button5))
                      Assert.Equal(linked, MainRows(Firms8 & "81400000%' order by 1"))

                      Remove8(f.DbOptima1.dgvListaBazKonfSQL, id, f.DbOptima1.Guna2Button2)
                      ' Removal marks every firm of the server -100 and clears its ERP type,
                      ' server id and database name.
                      Assert.Equal({"8140000001|erp14optima|-100|||", "8140000002|erp14insert|-100|||", "8140000003|Enova z Płatnika|-100|||"},
                                   MainRows(Firms8 & "81400000%' order by 1"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Buchalter_Folder_ImportsCompanies_UpdatesFirmWithSameNip_ThenRemoveMarksThem()
        UseMainDatabase()
        ' A fixed temp folder is deleted and rebuilt, so each run starts with only these files.
        Dim root = IO.Path.Combine(IO.Path.GetTempPath(), "Buchalter8")
        If IO.Directory.Exists(root) Then IO.Directory.Delete(root, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(root, "FIRMA1"))
        IO.Directory.CreateDirectory(IO.Path.Combine(root, "Firma2"))
        ' B5KATA lists each company's name and folder. "firma2" differs in case from the folder
        ' Firma2, and the stored path keeps the spelling from B5KATA.
        WriteDbf(IO.Path.Combine(root, "B5KATA.DBF"), {"NAZ C 30", "KAT C 40"}, {"Pierwsza", "FIRMA1"}, {"Druga", "firma2"})
        ' Each company folder's B5PAWL gives the short name and NIP. The expected rows show SKN as
        ' the new firm's name and the NIP without dashes.
        WriteDbf(IO.Path.Combine(root, "FIRMA1", "B5PAWL.DBF"), {"SKN C 20", "NIP C 13"}, {"PIERWSZA", "812-000-00-01"})
        WriteDbf(IO.Path.Combine(root, "Firma2", "b5pawl.dbf"), {"SKN C 20", "NIP C 13"}, {"DRUGA ŁÓDŹ", "8120000002"})
        WithForm1(Sub(f)
                      MainSql("delete from Firmy where frm_nip like '81200000%'; insert into Firmy (frm_akronim, frm_nip, frm_status) values ('Pierwsza z ręki', '8120000001', 1)")
                      ' The same NIP already linked to another ERP database keeps its link.
                      MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status, frm_typ_erp, frm_baza_erp_nazwa) values ('Pierwsza w RAKS', '8120000001', 1, 'RAKS', 'inna.fdb')")
                      OpenAccountingScreen(f, f.AccountingDatabases1.btnBuchalter)
                      f.Buchalter1.txtDataSourceBuch.Text = root
                      Assert.Equal(0, ClickClosingMessages(f.Buchalter1.btnSaveBuchalter))
                      Dim id = MainRows("select max(sqls_id) from SQLServers where sqls_typ = 'BUCHALTER'")(0)
                      ' The RAKS-linked firm keeps its link, the firm added by hand gets the
                      ' Buchalter link, and DRUGA ŁÓDŹ is added with status 0. Each firm's ERP
                      ' database name is the root plus the company's folder.
                      Assert.Equal({"8120000001|Pierwsza w RAKS|1|RAKS||inna.fdb", $"8120000001|Pierwsza z ręki|1|BUCHALTER|{id}|{root}\FIRMA1", $"8120000002|DRUGA ŁÓDŹ|0|BUCHALTER|{id}|{root}\firma2"},
                                   MainRows(Firms8 & "81200000%' order by 1"))

                      Remove8(f.Buchalter1.dgvListaBazBuchalter, id, f.Buchalter1.btnDeleteBuchalter)
                      ' The RAKS firm is excluded here, so the check covers only the firms that
                      ' removal should mark.
                      Assert.Equal({"-100", "-100"}, MainRows("select frm_status from Firmy where frm_nip like '81200000%' and frm_akronim <> 'Pierwsza w RAKS'"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Raks_Database_ImportsFirms_UpdatesPlatnikFirmWithSameNip_ThenRemoveMarksThem()
        UseMainDatabase()
        Const folder = "/var/lib/firebird/3.0/data/raks8"
        ' The firm with DB_EXISTS 0 brings no firm, as the expected rows hold only NIPs 01 and 02.
        RaksDatabase(folder, "INSERT INTO AD_FIRMS VALUES (1, 1, 'RAKS JEDEN', '8130000001', 1)",
                     "INSERT INTO AD_FIRMS VALUES (2, 2, 'RAKS DWA', '813-000-00-02', 1)",
                     "INSERT INTO AD_FIRMS VALUES (3, 3, 'RAKS BEZ BAZY', '8130000003', 0)")
        WithForm1(Sub(f)
                      MainSql("delete from Firmy where frm_nip like '81300000%'; insert into Firmy (frm_akronim, frm_nip, frm_status, frm_id_platnik_w_bazie) values ('Jeden z Płatnika', '8130000001', 1, 5)")
                      OpenAccountingScreen(f, f.AccountingDatabases1.btnRAKS)
                      f.Raks1.txtServerRAKS.Text = "127.0.0.1"
                      f.Raks1.txtDataSourceRAKS.Text = folder
                      Assert.Equal(0, ClickClosingMessages(f.Raks1.btnSaveRAKS))
                      Dim id = MainRows("select max(sqls_id) from SQLServers where sqls_typ = 'RAKS'")(0)
                      ' For RAKS, the ERP database name is the full file path built from the
                      ' folder.
                      Dim linked = {$"8130000001|Jeden z Płatnika|1|RAKS|{id}|{folder}\RAKS3000.fdb", $"8130000002|RAKS DWA|0|RAKS|{id}|{folder}\RAKS3000.fdb"}
                      Assert.Equal(linked, MainRows(Firms8 & "81300000%' order by 1"))
                      ' The same database added again links no firm a second time.
                      Assert.Equal(0, ClickClosingMessages(f.Raks1.btnSaveRAKS))
                      Assert.Equal(linked, MainRows(Firms8 & "81300000%' order by 1"))

                      Remove8(f.Raks1.dgvListaBazRAKS, id, f.Raks1.btnDeleteRAKS)
                      ' The pattern covers both linked firms, and removal marks each of them -100.
                      Assert.Equal({"-100", "-100"}, MainRows("select frm_status from Firmy where frm_nip like '81300000%'"))
                      ' With no row selected there is nothing to remove.
                      f.Raks1.dgvListaBazRAKS.CurrentCell = Nothing
                      Assert.Equal(0, ClickClosingMessages(f.Raks1.btnDeleteRAKS))
                  End Sub)
    End Sub
End Class
