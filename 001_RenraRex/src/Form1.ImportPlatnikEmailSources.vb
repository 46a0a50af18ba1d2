' Copies payroll declarations from each active firm's Płatnik database into the central Deklaracje
' table, mails a notification for each unsent declaration, and registers and lists external
' accounting databases. get_new_deklaracje_Platnik fills Deklaracje. Send_email_deklaracja then
' mails the rows that have no dek_email_id, writes a Powiadomienia row for each, and links that
' row back to the declaration. The save_* methods store a connection string in SQLServers, the
' show_* methods list those rows in grids, and add_buch_list reads the newest SQLServers entry to
' link or create Firmy rows by NIP. Every method runs commands on the shared conn, often while
' another reader on it is still open.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Net.Mime
Imports System.Security.Cryptography
Imports FirebirdSql.Data.FirebirdClient
Imports RenraRex.GetStatusyDeklaracji
Imports RenraRex.GetVatDeklaracje
Imports RenraRex.GetZusDeklaracje
Imports Guna.UI2.Controls
Imports Guna.UI2.WinForms
Imports TreeksLicensingLibrary2
Imports System.Threading
Imports System.Net
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the previous month's DRA declarations in every active firm's Płatnik database and
    ''' inserts the ones not yet recorded into Deklaracje, with a due date in the current month.
    ''' </summary>
    Public Sub get_new_deklaracje_Platnik()
        Dim okres As String
        Dim rok As String
        Dim termin As String

        ' The period is the previous month. Run in March, it gives okres "02" and the current
        ' year. Run in January, it gives "12" and the previous year. Right("0" + okres, 2) pads
        ' single digits, so "4" becomes "04" and "11" stays "11".
        okres = Now.Month
        If okres = 1 Then
            rok = (Now.Year - 1).ToString
            okres = "12"
        Else
            rok = Now.Year.ToString
            okres = Now.Month - 1
        End If
        okres = Strings.Right("0" + okres, 2)

        Dim sql As String

        ' Each active firm is joined to its Płatnik connection string. The code reads columns by
        ' position: 0 is the connection string, 1 is the payer id in Płatnik, and 5 is frm_wpisid,
        ' the firm key stored as dek_frmid.
        sql = "select p.pl_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid 
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.BazyPlatnik p
            where f.frm_bazaplatnik_id = p.pl_id
            and frm_status = 1"
        Dim command = New OleDbCommand(sql, conn)
        Dim dataReader As OleDbDataReader = command.ExecuteReader()
        If dataReader.HasRows Then
            Do While dataReader.Read()
                ' A separate connection is opened per firm, because dataReader keeps conn busy for
                ' the whole loop.
                Dim connP As New OleDbConnection(dataReader(0).ToString)
                connP.Open()

                Dim sqlP As String
                ' Only declarations for this period and payer with STATUSPT W or Z are read. The
                ' code uses column 1 (document id), 2 (bank account), 3 (deadline code) and 5
                ' (amount to pay).
                sqlP = "SELECT R.ID_PLATNIK,D.ID_DOKUMENT,R.NR_RACH_BANK,I_1_TERMINDEKIRAP,
                    V_5_LKWDOPOTRDRA,IX_2_KWDOZAPLATY,IV_32_KWSKSPOL,
                    I_2_2OKRESDEKLAR,IX_3_SSKLADFEP, VI_2_KWDOZAPP_VI, VII_1_KWSKDPRZPL, 
                    VIII_3_KWZAPL_VIII,VII_4_KWZAP, II_1_NIP,
                    II_2_REGON, II_3_PESEL,LACZ_DOPLATA,LACZ_ZWROT FROM ZUSDRA D
                    LEFT JOIN PLATN_RACHBANK_NRS R on D.ID_PLATNIK = R.ID_PLATNIK 
                    WHERE I_2_2OKRESDEKLAR = ?
                    AND r.ID_PLATNIK = ?  
                    AND (STATUSPT = 'W' OR STATUSPT = 'Z')"


                Dim commandP = New OleDbCommand(sqlP, connP)
                ' OleDb parameters are bound by position, not by the "?" name. The period is sent
                ' as MMYYYY, the same form stored in dek_rm that Send_email_deklaracja later
                ' splits with Left 2 and Right 4.
                commandP.Parameters.AddWithValue("?", okres & rok)
                commandP.Parameters.AddWithValue("?", dataReader(1))
                Dim dataReaderP As OleDbDataReader = commandP.ExecuteReader()
                If dataReaderP.HasRows Then
                    Do While dataReaderP.Read()
                        Dim sqlCheckDeklaracje As String
                        sqlCheckDeklaracje = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje
                                where dek_erpid = 0
                                and dek_id_deklaracja = ?
                                and dek_frmid = ?"

                        Dim commandCheckDeklaracje = New OleDbCommand(sqlCheckDeklaracje, conn)
                        ' ID_DOKUMENT with dek_erpid 0 and the firm is the duplicate key, so ids of
                        ' other sources and other firms' databases do not clash. A declaration
                        ' already in Deklaracje is skipped, so repeated runs insert nothing twice.
                        commandCheckDeklaracje.Parameters.AddWithValue("?", dataReaderP(1))
                        commandCheckDeklaracje.Parameters.AddWithValue("?", dataReader(5))
                        Dim dataReaderCheckDeklaracje As OleDbDataReader = commandCheckDeklaracje.ExecuteReader()
                        If Not dataReaderCheckDeklaracje.HasRows Then
                            ' The firm limit is checked before each insert. When NumberOfFirmsUsed
                            ' exceeds MAX_NUMBER_OF_FIRMS, the code reports progress 666 and
                            ' leaves the whole method, so the remaining firms are not processed.
                            If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                bgwFindNewDeklaracje.ReportProgress(666)
                                Exit Sub
                            End If

                            ' The due date is in the current month: the 15th when the deadline
                            ' code is "3", otherwise the 20th. It is written as yyyy-MM-dd,
                            ' because Send_email_deklaracja reads the month from characters 6–7
                            ' and the day from the last two characters.
                            If dataReaderP(3) = "3" Then
                                termin = Now.Year.ToString & "-" & Strings.Right("0" & Now.Month.ToString, 2) & "-15"
                            Else
                                termin = Now.Year.ToString & "-" & Strings.Right("0" & Now.Month.ToString, 2) & "-20"
                            End If



                            Dim sqlInsertDeklaracje As String
                            ' A new row has dek_stan 0 and dek_erpid 0, so the duplicate check
                            ' above finds it on the next run. dek_email_id is not set, which
                            ' leaves the row pending for Send_email_deklaracja.
                            sqlInsertDeklaracje = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_erpid)
                                values('DRA', ?, 0,?, ?, 
                                ?, 'Deklaracja ZUS', ?, ?, 0)"
                            Dim commandInsertDeklaracje = New OleDbCommand(sqlInsertDeklaracje, conn)
                            commandInsertDeklaracje.Parameters.AddWithValue("?", dataReaderP(1))
                            commandInsertDeklaracje.Parameters.AddWithValue("?", dataReader(5))
                            commandInsertDeklaracje.Parameters.AddWithValue("?", okres & rok)
                            commandInsertDeklaracje.Parameters.AddWithValue("?", termin)
                            commandInsertDeklaracje.Parameters.AddWithValue("?", dataReaderP(2).ToString)
                            ' The amount goes in as text with a dot for the decimal separator, so
                            ' "1234,56" becomes "1234.56".
                            commandInsertDeklaracje.Parameters.AddWithValue("?", dataReaderP(5).ToString.Replace(",", "."))
                            commandInsertDeklaracje.ExecuteNonQuery()
                        End If
                        ' The check reader is closed on every pass, before the next declaration
                        ' runs another command on conn.
                        dataReaderCheckDeklaracje.Close()
                    Loop
                End If
                dataReaderP.Close()
                connP.Close()


            Loop
        End If
        dataReader.Close()

    End Sub

    ''' <summary>
    ''' Holds the number of declarations still waiting for a mail. It is set from a count query and
    ''' decreased after each sent mail.
    ''' </summary>
    Public NumberOfEmails

    ''' <summary>
    ''' Mails each declaration that has no dek_email_id. Each mail is built from a per-type HTML
    ''' template in Ustawienia, then logged in Powiadomienia and linked back to the declaration.
    ''' </summary>
    Sub Send_email_deklaracja()
        Dim sqlDane As String
        ' Settings 101 to 106 hold the sender address, sender name, SMTP login, password, server
        ' and port. A missing key leaves its variable Nothing.
        sqlDane = "select ust_typ, ust_wartosc, ust_opis  from Ustawienia
            where ust_typ in (101, 102, 103, 104, 105, 106)"

        Dim command = New OleDbCommand(sqlDane, conn)
        Dim dataReader As OleDbDataReader = command.ExecuteReader()


        Dim pmail, pnazwa, smtpserver, smtplogin, smtphaslo, smtpport As String

        If dataReader.HasRows Then
            Do While dataReader.Read()
                Select Case dataReader(0)
                    Case "101"
                        pmail = dataReader(1).ToString
                    Case "102"
                        pnazwa = dataReader(1).ToString
                    Case "103"
                        smtplogin = dataReader(1).ToString
                    Case "104"
                        smtphaslo = dataReader(1).ToString
                    Case "105"
                        smtpserver = dataReader(1).ToString
                    Case "106"
                        smtpport = dataReader(1).ToString
                End Select
            Loop

        End If
        dataReader.Close()


        Dim sqlCount As String
        ' The pending count is taken once, before sending, so later decrements start from this
        ' value.
        sqlCount = "select count(dek_id)
            from Deklaracje 
            where dek_email_id is null"

        Dim commandCount = New OleDbCommand(sqlCount, conn)
        Dim dataReaderCount As OleDbDataReader = commandCount.ExecuteReader()


        If dataReaderCount.HasRows Then
            dataReaderCount.Read()
            NumberOfEmails = dataReaderCount(0)
        End If
        dataReaderCount.Close()

        ' One SmtpClient with SSL is reused for every mail. The port text is converted to an
        ' Integer on assignment, so a missing or non-numeric port throws here.
        Dim smtpMail As New SmtpClient
        Dim mail As New MailMessage
        smtpMail.UseDefaultCredentials = False
        smtpMail.Credentials = New Net.NetworkCredential(smtplogin, smtphaslo)
        smtpMail.Host = smtpserver
        smtpMail.Port = smtpport
        smtpMail.EnableSsl = True
        Dim sqlSend As String

        ' Each pending declaration is joined to its firm and to a body template: ust_id 2 for DRA
        ' rows and 3 for any other type. Rows are ordered by dek_id. Columns used: 0 id, 2
        ' template, 3 name, 4 period, 5 acronym, 6 account, 7 amount, 8 recipient, 9 firm id, 10
        ' due date.
        sqlSend = "select d.dek_id, d.dek_typ, u.ust_wartosc, d.dek_nazpdm, d.dek_rm, 
                f.frm_akronim, d.dek_nrrach, d.dek_kwota1, 
                f.frm_mail_glowny, d.dek_frmid, dek_termin from Deklaracje d, firmy f, Ustawienia u
                where d.dek_frmid = f.frm_wpisid
                and dek_email_id is null
                and u.ust_id = 
	                case d.dek_typ
		                when 'DRA' then 2
		                else 3
	                end
                order by 1"
        Dim command1 = New OleDbCommand(sqlSend, conn)
        Dim dataReader1 As OleDbDataReader = command1.ExecuteReader()


        Dim tresc, tytul As String

        If dataReader1.HasRows Then
            Do While dataReader1.Read()
                ' Cancellation is checked before each mail. Rows not yet sent keep a null
                ' dek_email_id, so a later run picks them up.
                If bgwFindNewDeklaracje.CancellationPending Then
                    bgwFindNewDeklaracje.ReportProgress(100)
                    dataReader1.Close()
                    Exit Sub
                End If
                bgwFindNewDeklaracje.ReportProgress(35)

                mail = New MailMessage()
                mail.From = New MailAddress(pmail, pnazwa)
                mail.To.Add(dataReader1(8))
                ' The subject joins the declaration name with the MMYYYY period split as MM/YYYY,
                ' for example "Deklaracja ZUS za okres 03/" followed by the year.
                tytul = dataReader1(3) & " za okres " & Strings.Left(dataReader1(4).ToString, 2) & "/" & Strings.Right(dataReader1(4).ToString, 4)
                mail.Subject = tytul
                mail.IsBodyHtml = True
                tresc = dataReader1(2).ToString
                Dim miesiac As String

                ' Characters 6–7 of the yyyy-MM-dd due date select the Polish month name used for
                ' [MP]. Any other value leaves miesiac unset.
                Dim miesiacS = Mid(dataReader1(10), 6, 2)
                Select Case miesiacS


                    Case "01"


                        miesiac = "STYCZEŃ"
                    Case "02"

                        miesiac = "LUTY"
                    Case "03"

                        miesiac = "MARZEC"
                    Case "04"

                        miesiac = "KWIECIEŃ"
                    Case "05"

                        miesiac = "MAJ"
                    Case "06"

                        miesiac = "CZERWIEC"
                    Case "07"

                        miesiac = "LIPIEC"
                    Case "08"

                        miesiac = "SIERPIEŃ"
                    Case "09"

                        miesiac = "WRZESIEŃ"
                    Case "10"

                        miesiac = "PAŹDZIERNIK"
                    Case "11"

                        miesiac = "LISTOPAD"
                    Case "12"

                        miesiac = "GRUDZIEŃ"
                End Select


                ' Placeholders in the template are replaced with plain string Replace, so a tag
                ' with different spelling or case stays in the body.
                tresc = tresc.Replace("[DEKL_OKRES_PL]", Strings.Left(dataReader1(4).ToString, 2) & "/" & Strings.Right(dataReader1(4).ToString, 4))
                tresc = tresc.Replace("[DANE_INDETYF]", dataReader1(5).ToString)

                Dim rachunek As String
                ' An empty account becomes "(brak płatności)" in the body.
                rachunek = dataReader1(6)
                If rachunek = "" Then
                    rachunek = "(brak płatności)"
                End If
                tresc = tresc.Replace("[NRS_RACHUNEK]", rachunek)
                tresc = tresc.Replace("[KWOTA1]", dataReader1(7).ToString)
                tresc = tresc.Replace("[TYP_DEKLARACJI]", dataReader1(3).ToString)
                ' [DP] is the due day taken from the last two characters, for example "15" from a
                ' date ending "-15".
                tresc = tresc.Replace("[DP]", Strings.Right(dataReader1(10), 2))
                tresc = tresc.Replace("[MP]", miesiac)


                mail.Body = tresc
                ' If Send throws, no Powiadomienia row is written and dek_email_id stays null, so
                ' the declaration remains pending.
                smtpMail.Send(mail)

                ' A 3-second pause separates consecutive sends.
                Thread.Sleep(3000)


                Dim sqlInsertPow As String
                ' The sent mail is recorded with pow_status 0 and pow_sposob_wysylki 1. Both
                ' timestamps are set to the server's UTC time.
                sqlInsertPow = "insert into Powiadomienia
                        (pow_id_deklaracja, pow_frm_id, pow_frm_akronim, pow_tytul, pow_tresc, 
                        pow_datautworz, pow_data_wysylki, pow_status, pow_sposob_wysylki)
                        values
                        (?, ?, ?, ?, ?, getUTCdate(),getUTCdate(),0,1)"


                Dim commandInsert = New OleDbCommand(sqlInsertPow, conn)
                commandInsert.Parameters.AddWithValue("?", dataReader1(0))
                commandInsert.Parameters.AddWithValue("?", dataReader1(9))
                commandInsert.Parameters.AddWithValue("?", dataReader1(5))
                commandInsert.Parameters.AddWithValue("?", tytul)
                commandInsert.Parameters.AddWithValue("?", tresc)
                commandInsert.ExecuteNonQuery()


                Dim sqlMaxPow As String
                ' This links the declaration to the notification. It relies on the Powiadomienia
                ' row inserted just above having the highest pow_id.
                sqlMaxPow = "update Deklaracje
                    set dek_email_id = (select max(pow_id) from Powiadomienia)
                    where dek_id = ?"

                Dim commandMaxPow = New OleDbCommand(sqlMaxPow, conn)
                commandMaxPow.Parameters.AddWithValue("?", dataReader1(0))
                commandMaxPow.ExecuteNonQuery()
                NumberOfEmails = NumberOfEmails - 1
            Loop
        End If
        dataReader1.Close()
    End Sub

    ''' <summary>
    ''' Builds a Firebird connection string for RAKS3000.fdb in the folder entered on Raks1, using
    ''' the server text as DataSource and port 3050. It stores the string in SQLServers as type RAKS
    ''' with status 0, named after the folder.
    ''' </summary>
    Sub save_RAKS_database()

        Dim connStr As String
        connStr = "User=SYSDBA;Password=masterkey;
            Database=" & Raks1.txtDataSourceRAKS.Text & "\RAKS3000.fdb;
            DataSource=" & Raks1.txtServerRAKS.Text & ";
            Port=3050;Dialect=3;
            Charset=NONE;Role=;Connection lifetime=15;
            Pooling=true;MinPoolSize=0;MaxPoolSize=50;Packet Size=8192;
            ServerType=0; "


        Dim sqlInsert As String
        sqlInsert = "insert into SQLServers
            (sqls_typ, sqls_status, sqls_nazwa, sqls_connectionstring)
            values ('RAKS', 0,?, ?)"

        Dim commandInsert = New OleDbCommand(sqlInsert, conn)
        commandInsert.Parameters.AddWithValue("?", Raks1.txtDataSourceRAKS.Text)
        commandInsert.Parameters.AddWithValue("?", connStr)
        commandInsert.ExecuteNonQuery()
    End Sub


    ''' <summary>
    ''' Stores a Jet dBASE IV connection string for the folder entered on Buchalter1. add_buch_list
    ''' later opens this string to read the catalogue.
    ''' </summary>
    Sub save_buch_database()

        Dim connStr As String
        connStr = "Provider=Microsoft.Jet.OLEDB.4.0; Extended Properties=dBASE IV; Data Source=" & Buchalter1.txtDataSourceBuch.Text & "; "

        Dim sqlInsert As String
        sqlInsert = "insert into SQLServers
            (sqls_typ, sqls_status, sqls_nazwa, sqls_connectionstring)
            values ('BUCHALTER', 0,?, ?)"

        Dim commandInsert = New OleDbCommand(sqlInsert, conn)
        commandInsert.Parameters.AddWithValue("?", Buchalter1.txtDataSourceBuch.Text)
        commandInsert.Parameters.AddWithValue("?", connStr)
        commandInsert.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Builds an MSOLEDBSQL connection string. When the user field is empty, Integrated Security is
    ''' placed first, and User Id and Password are still appended, possibly empty. The server text
    ''' goes only into sqls_nazwa.
    ''' </summary>
    Sub save_SQL_database()
        Dim connStr As String
        Try
            If DbOptima1.txtUserIDSQL.Text = "" Then
                connStr = "Integrated Security=SSPI; "
            End If
            ' connStr starts as Nothing, so when a user is given the concatenation yields only the
            ' text after it.
            connStr = connStr & "Provider=MSOLEDBSQL; Use Procedure For Prepare=1; User Id=" & DbOptima1.txtUserIDSQL.Text & "; Password=" & DbOptima1.txtPasswordSQL.Text & "; "


            Dim sqlInsert As String
            sqlInsert = "insert into SQLServers
            (sqls_typ, sqls_status, sqls_nazwa, sqls_connectionstring)
            values ('SQL', 0,?, ?)"

            Dim commandInsert = New OleDbCommand(sqlInsert, conn)
            commandInsert.Parameters.AddWithValue("?", DbOptima1.txtDataSourceSQL.Text)
            commandInsert.Parameters.AddWithValue("?", connStr)
            commandInsert.ExecuteNonQuery()

            ' The check box is ticked only after the insert succeeds; any exception is shown in a
            ' message box instead.
            CheckSystemControl1.chkSQL.Checked = True
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists RAKS entries in the grid. Status -100 shows as "Usunięty", 0 as "OK", and any other
    ''' value as empty.
    ''' </summary>
    Sub show_RAKS_database()
        Try
            ' Columns are cleared first so that binding the new DataTable regenerates them. The
            ' widths below are then set by index in query order: Nr, Nazwa, Typ, Status.
            Raks1.dgvListaBazRAKS.Columns.Clear()

            Dim sql As String

            sql = "Select sqls_id as Nr, sqls_nazwa as Nazwa, sqls_typ as Typ, case sqls_status when -100 then 'Usunięty' when 0 then 'OK' end as Status    
                from SQLServers where sqls_typ = 'RAKS'
                order by 1"
            Dim command As New OleDb.OleDbCommand
            Dim adapter As New OleDbDataAdapter
            Dim dt As New DataTable()
            command.Connection = conn
            command.CommandText = sql
            adapter.SelectCommand = command
            adapter.Fill(dt)
            Raks1.dgvListaBazRAKS.DataSource = dt
            Raks1.dgvListaBazRAKS.Columns(0).Width = 20
            Raks1.dgvListaBazRAKS.Columns(1).Width = 100
            Raks1.dgvListaBazRAKS.Columns(2).Width = 100
            Raks1.dgvListaBazRAKS.Columns(3).Width = 100
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Lists BUCHALTER entries in the same way, into the grid on Buchalter1.
    ''' </summary>
    Sub show_buch_database()
        Try
            Buchalter1.dgvListaBazBuchalter.Columns.Clear()

            Dim sql As String

            sql = "Select sqls_id as Nr, sqls_nazwa as Nazwa, sqls_typ as Typ, case sqls_status when -100 then 'Usunięty' when 0 then 'OK' end as Status  
                from SQLServers where sqls_typ = 'BUCHALTER'
                order by 1"
            Dim command As New OleDb.OleDbCommand
            Dim adapter As New OleDbDataAdapter
            Dim dt As New DataTable()
            command.Connection = conn
            command.CommandText = sql
            adapter.SelectCommand = command
            adapter.Fill(dt)
            Buchalter1.dgvListaBazBuchalter.DataSource = dt
            Buchalter1.dgvListaBazBuchalter.Columns(0).Width = 20
            Buchalter1.dgvListaBazBuchalter.Columns(1).Width = 100
            Buchalter1.dgvListaBazBuchalter.Columns(2).Width = 100
            Buchalter1.dgvListaBazBuchalter.Columns(3).Width = 100
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists SQL entries in the same way, into the grid on DbOptima1.
    ''' </summary>
    Sub Show_SQL_database()
        Try
            DbOptima1.dgvListaBazKonfSQL.Columns.Clear()
            Dim sql As String

            sql = "Select sqls_id as Nr, sqls_nazwa as Nazwa, sqls_typ as Typ, case sqls_status when -100 then 'Usunięty' when 0 then 'OK' end as Status 
                from SQLServers where sqls_typ = 'SQL' order by 1"
            Dim command As New OleDb.OleDbCommand
            Dim adapter As New OleDbDataAdapter
            Dim dt As New DataTable()
            command.Connection = conn
            command.CommandText = sql
            adapter.SelectCommand = command
            adapter.Fill(dt)
            DbOptima1.dgvListaBazKonfSQL.DataSource = dt
            DbOptima1.dgvListaBazKonfSQL.Columns(0).Width = 20
            DbOptima1.dgvListaBazKonfSQL.Columns(1).Width = 100
            DbOptima1.dgvListaBazKonfSQL.Columns(2).Width = 100
            DbOptima1.dgvListaBazKonfSQL.Columns(3).Width = 100
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the SQLServers row with the highest sqls_id, the one most recently saved, as a dBASE
    ''' catalogue. For each catalogue entry it reads the firm's acronym and NIP, then links the
    ''' matching unlinked Firmy rows or inserts a new one.
    ''' </summary>
    Sub add_buch_list()

        Dim sqlMax As String

        sqlMax = "select sqls_id, sqls_connectionstring, sqls_nazwa from SQLServers WHERE sqls_id=(
                SELECT max(sqls_id) FROM SQLServers)"

        Dim commandMax = New OleDbCommand(sqlMax, conn)
        Dim dataReaderMax As OleDbDataReader = commandMax.ExecuteReader()
        ' Read is called without a check, so an empty SQLServers table makes the next lines fail.
        dataReaderMax.Read()
        Dim idSQL As Object
        Dim connStrSQL As String

        idSQL = dataReaderMax(0)
        connStrSQL = dataReaderMax(1)
        Dim connMSQL As New OleDbConnection(connStrSQL)
        connMSQL.Open()

        Dim sqlbase As String

        sqlbase = "Select naz, kat from b5kata order by 1"

        Dim commandbase = New OleDbCommand(sqlbase, connMSQL)
        Dim dataReaderbase As OleDbDataReader = commandbase.ExecuteReader()

        If dataReaderbase.HasRows Then
            Do While dataReaderbase.Read()
                Dim katalog As String
                katalog = dataReaderbase(1)
                ' Catalogue paths without a drive are resolved against the entry's sqls_nazwa. For
                ' example, "FIRMA1" becomes sqls_nazwa & "\FIRMA1", while "C:\DANE" is kept as it
                ' is.
                If Mid(katalog, 2, 2) <> ":\" Then
                    katalog = dataReaderMax(2) & "\" & katalog
                End If

                Dim connStrB As String
                connStrB = "Provider=Microsoft.Jet.OLEDB.4.0; Extended Properties=dBASE IV; Data Source=" & katalog

                Dim connBaza As New OleDbConnection(connStrB)
                connBaza.Open()
                Dim sqlPod As String
                ' Only the first b5pawl row is used. Dashes are stripped from the NIP, so "12-34"
                ' becomes "1234" before matching against frm_nip.
                sqlPod = "select skn, nip from b5pawl"
                Dim commandPod = New OleDbCommand(sqlPod, connBaza)
                Dim dataReaderPod As OleDbDataReader = commandPod.ExecuteReader()
                If dataReaderPod.HasRows Then
                    dataReaderPod.Read()

                    Dim akronim As Object
                    Dim nip, sqlNew As String

                    akronim = dataReaderPod(0)
                    nip = Replace(dataReaderPod(1), "-", "")
                    Dim sqlFound As String
                    sqlFound = "select frm_wpisid, frm_nip from firmy
                        where frm_baza_erp_nazwa is null
                        and frm_nip = ?"

                    Dim commandFound = New OleDbCommand(sqlFound, conn)
                    ' A Nothing NIP is sent as an empty string.
                    commandFound.Parameters.AddWithValue("?", If(nip, ""))
                    Dim dataReaderFound As OleDbDataReader = commandFound.ExecuteReader()
                    If dataReaderFound.HasRows Then
                        dataReaderFound.Read()
                        Dim sqlUpdate As String

                        ' The update touches only the Firmy rows with this NIP that are not linked
                        ' yet.
                        sqlUpdate = "update  Firmy
                        set frm_id_erp_bazy_konf = ?, 
                        frm_typ_erp = 'BUCHALTER',
                        frm_baza_erp_nazwa = ? 
                        where frm_nip = ?
                        and frm_baza_erp_nazwa is null"
                        Dim commandUpdate = New OleDbCommand(sqlUpdate, conn)
                        commandUpdate.Parameters.AddWithValue("?", idSQL)
                        commandUpdate.Parameters.AddWithValue("?", katalog)
                        commandUpdate.Parameters.AddWithValue("?", If(nip, ""))
                        commandUpdate.ExecuteNonQuery()
                    Else
                        ' A firm with no unlinked match is created with status 0 and type
                        ' BUCHALTER. Its catalogue path goes into frm_baza_erp_nazwa, and it
                        ' points at the SQLServers entry.
                        sqlNew = "insert into Firmy 
                        (frm_baza_erp_nazwa, frm_akronim, frm_nip, frm_id_erp_bazy_konf, frm_datautworz, frm_status, frm_typ_erp)
	                    values (?,?, ?, ?,  getutcdate(), 0, 'BUCHALTER') "

                        Dim commandNew = New OleDbCommand(sqlNew, conn)
                        commandNew.Parameters.AddWithValue("?", katalog)
                        commandNew.Parameters.AddWithValue("?", akronim)
                        commandNew.Parameters.AddWithValue("?", If(nip, ""))
                        commandNew.Parameters.AddWithValue("?", idSQL)
                        commandNew.ExecuteNonQuery()
                    End If
                    dataReaderFound.Close()

                End If

                connBaza.Close()


            Loop
        End If
        ' The catalogue-level reader stays open for the whole loop, because sqls_nazwa (column 2)
        ' is read from it on each pass.
        dataReaderMax.Close()

        connMSQL.Close()

    End Sub

End Class
