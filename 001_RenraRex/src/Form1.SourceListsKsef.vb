' Fills and links the Firmy company table of the main database, reached through the shared OleDb
' connection conn, from external ERP databases, and also drives parts of the form: worker status
' icons, the updater button and the KSeF panels. Both list methods first read Firmy to build two
' quoted SQL lists of tax numbers, then read the newest SQLServers configuration row and connect
' to that server. They insert companies whose tax number is in neither list, and link unlinked
' Firmy rows whose tax number is in the first list. add_RAKS_list reads a Firebird ad_firms table;
' Add_SQL_List scans every user database of a SQL Server instance. ksef_load binds firms with a
' KSeF token into the Ksef1 grid, and the KSeF buttons require the main-database checkbox to be
' ticked.
Imports System.Data.OleDb
Imports FirebirdSql.Data.FirebirdClient
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Security.Cryptography
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so it holds an Object; the ProgressChanged handler copies it into
    ''' the status button text when progress code 45 arrives.
    ''' </summary>
    Public NumberOfSMS

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Inserts a Firmy row, with status 0 and ERP type RAKS, for each Firebird company whose
    ''' dash-free tax number Firmy does not yet know. It then attaches the same Firebird database to
    ''' unlinked Firmy rows whose tax number it finds there. Any exception ends the run in a message
    ''' box.
    ''' </summary>
    Public Sub add_RAKS_list()
        Try


            Dim my_temp_sql_ins As String
            Dim my_temp_sql_upd As String
            ' Takes rows that have frm_id_platnik_w_bazie set but no frm_baza_erp_nazwa yet, whose tax
            ' numbers decide whether a Firebird company is inserted or updated, and rows already
            ' linked to an ERP database, whose companies are neither inserted nor updated again.
            Dim sql_select_akt_zgody As String = "select frm_nip, frm_baza_erp_nazwa from [GeniuszZUAPodatki].dbo.Firmy
                where frm_id_platnik_w_bazie  is not null
				or frm_baza_erp_nazwa is not null"
            Dim cmd_select_akt_zgody As New OleDbCommand(sql_select_akt_zgody, conn)
            Dim dtrec_select_akt_zgody As OleDbDataReader = cmd_select_akt_zgody.ExecuteReader()
            ' Both lists start with '0' so the IN clauses built from them are never empty, which
            ' would be invalid SQL; e.g. an unlinked NIP 123 and a linked NIP 456 give
            ' my_nip_zgody = '0', '123' and my_nip_powiazane = '0', '456'.
            Dim my_nip_zgody As String = "'0'"
            Dim my_nip_powiazane As String = "'0'"

            If dtrec_select_akt_zgody.HasRows Then
                While dtrec_select_akt_zgody.Read()
                    ' Single quotes are doubled because the values are pasted as literals into the
                    ' Firebird query text, not passed as parameters; Convert.ToString turns a null
                    ' frm_nip into an empty string, giving ''.
                    Dim my_nip As String = ", '" & Replace(Convert.ToString(dtrec_select_akt_zgody.Item(0)), "'", "''") & "'"
                    ' A null ERP database name marks a row still waiting for a link and a
                    ' candidate for the update pass; any other value marks a row already linked,
                    ' whose company must be neither inserted again nor repointed.
                    If IsDBNull(dtrec_select_akt_zgody.Item(1)) Then my_nip_zgody &= my_nip Else my_nip_powiazane &= my_nip
                End While
            End If
            dtrec_select_akt_zgody.Close()

            'Conf baz sql
            Dim sqlconf_dt As OleDbDataReader

            ' Only the row with the highest sqls_id is used; with an empty SQLServers table
            ' HasRows is false, nothing is queried or written, and the reader is just closed.
            Dim sql_conf As String = "select sqls_id, sqls_connectionstring, sqls_nazwa from SQLServers WHERE sqls_id=(
                SELECT max(sqls_id) FROM SQLServers)"
            Dim sqlconf_comm As New OleDbCommand(sql_conf, conn)
            sqlconf_dt = sqlconf_comm.ExecuteReader()
            If sqlconf_dt.HasRows Then
                Dim sqlconf_id As Object
                Dim sqlconf_addr_con As Object
                Dim sqlserver_conn As FbConnection
                Dim my_temp_sql_select As String
                Dim cmd_temp_select As FbCommand
                Dim my_dt_sqlserver As FbDataReader
                ' The reader stays on this single row for the rest of the method, so sqlconf_dt(2)
                ' can still be read inside both loops below.
                sqlconf_dt.Read()
                sqlconf_id = sqlconf_dt.Item(0)
                ' Data Source is the configured server name, followed by the stored remaining
                ' settings; e.g. name SRV and settings Database=d give "Data Source=SRV;
                ' Database=d".
                sqlconf_addr_con = "Data Source=" & sqlconf_dt.Item(2) & "; " & sqlconf_dt.Item(1)
                sqlserver_conn = New FbConnection(sqlconf_addr_con)
                sqlserver_conn.Open()


                ' Dashes are removed from taxid before comparing, matching frm_nip values that the
                ' inserts below store without dashes. Only firms with DB_EXISTS = 1 count, and
                ' SHORTNAME is selected twice so column 1 can act as the acronym.
                my_temp_sql_select = "SELECT SHORTNAME, SHORTNAME, taxid, id, number FROM ad_firms
                        WHERE DB_EXISTS =1
                        and replace(taxid, '-', '') not in  (" + my_nip_zgody + ", " + my_nip_powiazane + ")"
                cmd_temp_select = New FbCommand(my_temp_sql_select, sqlserver_conn)
                my_dt_sqlserver = cmd_temp_select.ExecuteReader()

                If my_dt_sqlserver.HasRows Then
                    While my_dt_sqlserver.Read()
                        ' OleDb binds ? placeholders by position, so the AddWithValue names are
                        ' only labels and the call order must follow the column list;
                        ' frm_datautworz, frm_status and frm_typ_erp are filled in the SQL itself.
                        my_temp_sql_ins = "insert into Firmy 
                        (frm_baza_erp_nazwa, frm_akronim, frm_nip, frm_id_erp_bazy_konf, frm_datautworz, frm_status, frm_typ_erp)
	                    values (?, ?, ?, ?,  getutcdate(), 0, 'RAKS') "
                        Dim my_sqlsrvDB_select7_comm_update = New OleDbCommand(my_temp_sql_ins, conn)
                        ' The stored database name is the server name plus \RAKS3000.fdb; e.g.
                        ' server SRV gives SRV\RAKS3000.fdb, the same value the update loop
                        ' writes.
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_baza_erp_nazwa", sqlconf_dt(2) & "\RAKS3000.fdb")
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_akronim", Convert.ToString(my_dt_sqlserver(1)))
                        ' A null taxid cannot reach this CStr: replace() on null yields null and
                        ' NOT IN on null is never true, so the query already drops such firms.
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_nip", Replace(CStr(my_dt_sqlserver(2)), "-", ""))
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_id_erp_bazy_konf", sqlconf_id)
                        Dim my_sqlsrvDB_select7_dt_update As Integer = my_sqlsrvDB_select7_comm_update.ExecuteNonQuery()

                    End While
                End If


                ' Second pass over the same Firebird connection: firms whose tax number matches a
                ' Firmy row still waiting for a link.
                my_temp_sql_select = "SELECT SHORTNAME, SHORTNAME, taxid, id, number FROM ad_firms
                        WHERE DB_EXISTS =1
                        and replace(taxid, '-', '')  in  (" + my_nip_zgody + ")"
                cmd_temp_select = New FbCommand(my_temp_sql_select, sqlserver_conn)
                my_dt_sqlserver = cmd_temp_select.ExecuteReader()

                If my_dt_sqlserver.HasRows Then
                    While my_dt_sqlserver.Read()
                        ' The is null guard keeps an already linked row from being repointed; if
                        ' several Firebird firms share one tax number, the first links the row and
                        ' the later ones update zero rows.
                        my_temp_sql_upd = "update  Firmy
                        set frm_id_erp_bazy_konf = ?, 
                        frm_typ_erp = 'RAKS',
                        frm_baza_erp_nazwa = ?  
                        where frm_nip = ?
                        and frm_baza_erp_nazwa is null"
                        Dim my_sqlsrvDB_select7_comm_update = New OleDbCommand(my_temp_sql_upd, conn)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_id_erp_bazy_konf", sqlconf_id)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_baza_erp_nazwa", sqlconf_dt.Item(2) & "\RAKS3000.fdb")
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_nip", Replace(CStr(my_dt_sqlserver(2)), "-", ""))
                        Dim my_sqlsrvDB_select7_dt_update As Integer = my_sqlsrvDB_select7_comm_update.ExecuteNonQuery()
                    End While
                End If

                sqlserver_conn.Close()
            End If
            sqlconf_dt.Close()
        Catch ex As Exception
            ' Any failure, such as an unreachable server or a query error, lands here; inserts and
            ' updates done by earlier iterations stay in place, nothing here undoes them.
            MsgBox("Wystąpił błąd po dodaniu: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-pass flow as add_RAKS_list, but the source is every user database on the configured
    ''' SQL Server instance, reached over OleDb. Each inserted row gets the database name as both
    ''' ERP database name and acronym, and the detected ERP type as frm_typ_erp.
    ''' </summary>
    Public Sub Add_SQL_List()
        Try

            Dim my_temp_sql_ins As String
            Dim my_temp_sql_upd As String
            Dim sql_select_akt_zgody As String = "select frm_nip, frm_baza_erp_nazwa from [GeniuszZUAPodatki].dbo.Firmy
                where frm_id_platnik_w_bazie  is not null
				or frm_baza_erp_nazwa is not null"
            Dim cmd_select_akt_zgody As New OleDbCommand(sql_select_akt_zgody, conn)
            Dim dtrec_select_akt_zgody As OleDbDataReader = cmd_select_akt_zgody.ExecuteReader()
            Dim my_nip_zgody As String = "'0'"
            Dim my_nip_powiazane As String = "'0'"

            If dtrec_select_akt_zgody.HasRows Then
                While dtrec_select_akt_zgody.Read()
                    Dim my_nip As String = ", '" & Replace(Convert.ToString(dtrec_select_akt_zgody.Item(0)), "'", "''") & "'"
                    If IsDBNull(dtrec_select_akt_zgody.Item(1)) Then my_nip_zgody &= my_nip Else my_nip_powiazane &= my_nip
                End While
            End If
            dtrec_select_akt_zgody.Close()

            'Conf baz sql
            Dim sqlconf_dt As OleDbDataReader

            Dim sql_conf As String = "select sqls_id, sqls_connectionstring, sqls_nazwa from SQLServers WHERE sqls_id=(
                SELECT max(sqls_id) FROM SQLServers)"
            Dim sqlconf_comm As New OleDbCommand(sql_conf, conn)
            sqlconf_dt = sqlconf_comm.ExecuteReader()
            ' Without a configuration row there is no scan and no write, only the reader is
            ' closed.
            If sqlconf_dt.HasRows Then
                Dim sqlconf_id As Object
                Dim sqlconf_addr_con As Object
                Dim sqlserver_conn As OleDbConnection
                Dim my_temp_sql_select As String
                sqlconf_dt.Read()
                sqlconf_id = sqlconf_dt.Item(0)
                ' Built like the Firebird string, but opened with OleDbConnection, so the stored
                ' settings must carry an OLE DB provider for the connection to open.
                sqlconf_addr_con = "Data Source=" & sqlconf_dt.Item(2) & "; " & sqlconf_dt.Item(1)
                sqlserver_conn = New OleDbConnection(sqlconf_addr_con)
                sqlserver_conn.Open()


                ' One batch: it recreates the session temp table #TempDatabases, adds every
                ' database except master, model, tempdb and msdb with the placeholder NIP and an
                ' ERP type chosen by marker tables, fills the NIP per type, then returns
                ' recognised, non-Płatnik databases whose NIP is in neither list. CASE takes the
                ' first match, so a database holding both CDN.SystemCDN and dbo.ZUSDRA counts as
                ' Comarch ERP Optima. A NIP lookup that finds no row sets NULL, and NOT IN on NULL
                ' is never true, so that database is skipped.
                my_temp_sql_select = "DROP TABLE IF EXISTS #TempDatabases
                        ;
                        CREATE TABLE #TempDatabases(
                            DatabaseName nvarchar(255)  NULL,
                            DatabaseNIP nvarchar(255)  NULL,
	                        DatabaseERP nvarchar(255)  NULL,
                            ModifiedDate datetime  NULL)
                        ;
                        DECLARE @DB_Name nvarchar(255)
                        DECLARE @Command nvarchar(max)
                        DECLARE database_cursor CURSOR FOR
                        select name from sys.databases where name not in ( 'master', 'model','tempdb','msdb')
                        OPEN database_cursor
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                        WHILE @@FETCH_STATUS = 0
                        BEGIN
                            set @Command =    'Insert INTO #TempDatabases select distinct ''' + @DB_Name +''' as BazDanych,''NIP''
                           AS NIP
	                        ,CASE WHEN EXISTS (SELECT * FROM  [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''CDN'' 
                                         AND  TABLE_NAME = ''SystemCDN'')  THEN ''Comarch ERP Optima'' 
	                        WHEN EXISTS (SELECT * FROM [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                         AND  TABLE_NAME = ''ZUSDRA'')  THEN ''Płatnik'' 
				                         WHEN EXISTS (SELECT * FROM [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                         AND  TABLE_NAME = ''kh__Kontrahent'')  THEN ''Insert GT'' 
				                          WHEN EXISTS (SELECT * FROM ['+ @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                         AND  TABLE_NAME = ''DokEwidencja'')  THEN ''Soneta Enova'' 
                               ELSE ''NIEROZPOZNANY''
                          END AS SYSTEMERP,CURRENT_TIMESTAMP'
                            EXEC sp_executesql @Command
                            FETCH NEXT FROM database_cursor INTO @DB_Name
                        END
                        CLOSE database_cursor
                        DEALLOCATE database_cursor 
                        --OPTIMA
                        DECLARE database_cursor CURSOR FOR
                        select DatabaseName from #TempDatabases where  DatabaseERP = 'Comarch ERP Optima'
                        OPEN database_cursor
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                        WHILE @@FETCH_STATUS = 0
                        BEGIN
                            set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(select replace(Fir_Wartosc,''-'','''') from [' + @DB_Name +'].[CDN].[Firma] where Fir_Numer =''1101'') where DatabaseName = ''' + @DB_Name +''''
                            EXEC sp_executesql @Command
                            FETCH NEXT FROM database_cursor INTO @DB_Name
                        END
                        CLOSE database_cursor
                        DEALLOCATE database_cursor 
                        --INSERTGT
                        DECLARE database_cursor CURSOR FOR
                        select DatabaseName from #TempDatabases where  DatabaseERP = 'Insert GT'
                        OPEN database_cursor
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                        WHILE @@FETCH_STATUS = 0
                        BEGIN
                            set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(SELECT replace(adr_NIP,''-'','''')  FROM [' + @DB_Name +'].[dbo].adr__Ewid where adr_TypAdresu =8) where DatabaseName = ''' + @DB_Name +''''
                            EXEC sp_executesql @Command
                            FETCH NEXT FROM database_cursor INTO @DB_Name
                        END
                        CLOSE database_cursor
                        DEALLOCATE database_cursor 
                        --ENOVA
                        DECLARE database_cursor CURSOR FOR
                        select DatabaseName from #TempDatabases where  DatabaseERP = 'Soneta Enova'
                        OPEN database_cursor
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                        WHILE @@FETCH_STATUS = 0
                        BEGIN
                            set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(SELECT TOP (1) StrValue
                          FROM [' + @DB_Name +'].[dbo].[CfgAttributes] where Name =''NIP'' and Len(StrValue) >9 order by ID DESC) where DatabaseName = ''' + @DB_Name +''''
                            EXEC sp_executesql @Command
                            FETCH NEXT FROM database_cursor INTO @DB_Name
                        END
                        CLOSE database_cursor
                        DEALLOCATE database_cursor 
                        Select DatabaseName, DatabaseName, DatabaseNIP, DatabaseERP from #TempDatabases 
                        where DatabaseERP<>'NIEROZPOZNANY' 
                        and DatabaseERP <>'Płatnik'
                        and databaseNIP not in  (" + my_nip_zgody + ", " + my_nip_powiazane + ")"
                ' Optima and Insert GT numbers lose their dashes inside the batch, while the Enova
                ' number is the newest NIP attribute longer than 9 characters, taken as stored;
                ' database names enter the dynamic SQL inside square brackets.
                Dim cmd_temp_select_new As OleDbCommand = New OleDbCommand(my_temp_sql_select, sqlserver_conn)
                Dim my_dt_sqlserver_new As OleDbDataReader = cmd_temp_select_new.ExecuteReader()

                If my_dt_sqlserver_new.HasRows Then
                    While my_dt_sqlserver_new.Read()
                        ' Columns 0 and 1 both carry the database name and column 3 the detected
                        ' type, which binds to the fifth ? and so lands in frm_typ_erp.
                        my_temp_sql_ins = "insert into Firmy 
                        (frm_baza_erp_nazwa, frm_akronim, frm_nip, frm_id_erp_bazy_konf, frm_datautworz, frm_status, frm_typ_erp)
	                    values (?, ?, ?, ?,  getutcdate(), 0, ?) "
                        Dim my_sqlsrvDB_select7_comm_update = New OleDbCommand(my_temp_sql_ins, conn)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_baza_erp_nazwa", Convert.ToString(my_dt_sqlserver_new(0)))
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_akronim", Convert.ToString(my_dt_sqlserver_new(1)))
                        ' Stripping dashes here matters for Enova values, which reach this point
                        ' as stored; the other two types already arrive dash-free.
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_nip", Replace(CStr(my_dt_sqlserver_new(2)), "-", ""))
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_id_erp_bazy_konf", sqlconf_id)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_typ_erp", Convert.ToString(my_dt_sqlserver_new(3)))
                        Dim my_sqlsrvDB_select7_dt_update As Integer = my_sqlsrvDB_select7_comm_update.ExecuteNonQuery()
                    End While
                End If


                ' Repeats the whole scan on the same connection; DROP TABLE IF EXISTS clears the
                ' #TempDatabases left by the first batch in this session. Only the final condition
                ' differs, keeping databases whose NIP matches a Firmy row still waiting for a
                ' link.
                my_temp_sql_select = "DROP TABLE IF EXISTS #TempDatabases
                    ;
                    CREATE TABLE #TempDatabases(
                        DatabaseName nvarchar(255)  NULL,
                        DatabaseNIP nvarchar(255)  NULL,
	                    DatabaseERP nvarchar(255)  NULL,
                        ModifiedDate datetime  NULL)
                    ;
                    DECLARE @DB_Name nvarchar(255)
                    DECLARE @Command nvarchar(max)
                    DECLARE database_cursor CURSOR FOR
                    select name from sys.databases where name not in ( 'master', 'model','tempdb','msdb')
                    OPEN database_cursor
                    FETCH NEXT FROM database_cursor INTO @DB_Name
                    WHILE @@FETCH_STATUS = 0
                    BEGIN
                        set @Command =    'Insert INTO #TempDatabases select distinct ''' + @DB_Name +''' as BazDanych,''NIP''
                       AS NIP
	                    ,CASE WHEN EXISTS (SELECT * FROM  [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''CDN'' 
                                     AND  TABLE_NAME = ''SystemCDN'')  THEN ''Comarch ERP Optima'' 
	                    WHEN EXISTS (SELECT * FROM [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                     AND  TABLE_NAME = ''ZUSDRA'')  THEN ''Płatnik'' 
				                     WHEN EXISTS (SELECT * FROM [' + @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                     AND  TABLE_NAME = ''kh__Kontrahent'')  THEN ''Insert GT'' 
				                      WHEN EXISTS (SELECT * FROM ['+ @DB_Name +'].[INFORMATION_SCHEMA].[TABLES]  WHERE TABLE_SCHEMA = ''dbo'' 
                                     AND  TABLE_NAME = ''DokEwidencja'')  THEN ''Soneta Enova'' 
                           ELSE ''NIEROZPOZNANY''
                      END AS SYSTEMERP,CURRENT_TIMESTAMP'
                        EXEC sp_executesql @Command
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                    END
                    CLOSE database_cursor
                    DEALLOCATE database_cursor 
                    --OPTIMA
                    DECLARE database_cursor CURSOR FOR
                    select DatabaseName from #TempDatabases where  DatabaseERP = 'Comarch ERP Optima'
                    OPEN database_cursor
                    FETCH NEXT FROM database_cursor INTO @DB_Name
                    WHILE @@FETCH_STATUS = 0
                    BEGIN
                        set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(select replace(Fir_Wartosc,''-'','''') from [' + @DB_Name +'].[CDN].[Firma] where Fir_Numer =''1101'') where DatabaseName = ''' + @DB_Name +''''
                        EXEC sp_executesql @Command
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                    END
                    CLOSE database_cursor
                    DEALLOCATE database_cursor 
                    --INSERTGT
                    DECLARE database_cursor CURSOR FOR
                    select DatabaseName from #TempDatabases where  DatabaseERP = 'Insert GT'
                    OPEN database_cursor
                    FETCH NEXT FROM database_cursor INTO @DB_Name
                    WHILE @@FETCH_STATUS = 0
                    BEGIN
                        set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(SELECT replace(adr_NIP,''-'','''')  FROM [' + @DB_Name +'].[dbo].adr__Ewid where adr_TypAdresu =8) where DatabaseName = ''' + @DB_Name +''''
                        EXEC sp_executesql @Command
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                    END
                    CLOSE database_cursor
                    DEALLOCATE database_cursor 
                    --ENOVA
                    DECLARE database_cursor CURSOR FOR
                    select DatabaseName from #TempDatabases where  DatabaseERP = 'Soneta Enova'
                    OPEN database_cursor
                    FETCH NEXT FROM database_cursor INTO @DB_Name
                    WHILE @@FETCH_STATUS = 0
                    BEGIN
                        set @Command =    'UPDATE  #TempDatabases SET DatabaseNIP =(SELECT TOP (1) StrValue
                      FROM [' + @DB_Name +'].[dbo].[CfgAttributes] where Name =''NIP'' and Len(StrValue) >9 order by ID DESC) where DatabaseName = ''' + @DB_Name +''''
                        EXEC sp_executesql @Command
                        FETCH NEXT FROM database_cursor INTO @DB_Name
                    END
                    CLOSE database_cursor
                    DEALLOCATE database_cursor 
                    Select DatabaseName, DatabaseName, DatabaseNIP, DatabaseERP from #TempDatabases 
                    where DatabaseERP<>'NIEROZPOZNANY' 
                    and DatabaseERP <>'Płatnik'
                    and databaseNIP in  (" + my_nip_zgody + ")"
                Dim my_sqlsrvDB_select As OleDbCommand = New OleDbCommand(my_temp_sql_select, sqlserver_conn)
                Dim my_dt_sqlserver_old As OleDbDataReader = my_sqlsrvDB_select.ExecuteReader()


                If my_dt_sqlserver_old.HasRows Then
                    While my_dt_sqlserver_old.Read()
                        ' Parameters below follow the ? order: configuration id, ERP type,
                        ' database name, NIP.
                        my_temp_sql_upd = "update  Firmy
                        set frm_id_erp_bazy_konf = ?, 
                        frm_typ_erp = ?,
                        frm_baza_erp_nazwa = ? 
                        where frm_nip = ?
                        and frm_baza_erp_nazwa is null"
                        Dim my_sqlsrvDB_select7_comm_update = New OleDbCommand(my_temp_sql_upd, conn)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_id_erp_bazy_konf", sqlconf_id)
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_typ_erp", Convert.ToString(my_dt_sqlserver_old(3)))
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_baza_erp_nazwa", Convert.ToString(my_dt_sqlserver_old(0)))
                        ' The NIP is passed exactly as the batch returned it, without the dash
                        ' removal the insert applies; it already matched a frm_nip value through
                        ' the IN list.
                        my_sqlsrvDB_select7_comm_update.Parameters.AddWithValue("@frm_nip", Convert.ToString(my_dt_sqlserver_old(2)))
                        Dim my_sqlsrvDB_select7_dt_update As Integer = my_sqlsrvDB_select7_comm_update.ExecuteNonQuery()
                    End While
                End If
                sqlserver_conn.Close()
            End If
            sqlconf_dt.Close()
        Catch ex As Exception
            MsgBox("Wystąpił błąd po dodaniu: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A worker exception is only stored in e.Error. Rethrowing here raises it on the UI thread
    ''' instead of letting the failure pass unseen. A pass cancelled while the bell was switched on
    ''' again starts the worker again.
    ''' </summary>
    Private Sub bgwFindNewDeklaracje_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwFindNewDeklaracje.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            ' Wrapping keeps the worker's exception as InnerException, so its message and stack
            ' trace survive the rethrow.
            Throw New Exception("Błąd", e.Error)
        End If
        If e.Cancelled AndAlso btnBell.Checked Then bgwFindNewDeklaracje.RunWorkerAsync()
    End Sub
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Download and start run only when an update is reported, and in that order.
        If Updater.IsUpdateAvailable Then
            Updater.DownloadUpdater()
            Updater.StartUpdater(False)
        End If
    End Sub
    Private Sub bgwFindNewDeklaracje_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwFindNewDeklaracje.ProgressChanged
        ' Each progress code from the worker selects a status icon; 35 and 45 also show the mail
        ' and SMS counters, 100 clears the text, and 666 reveals the licence-limit button, which
        ' nothing here hides again. Any other code changes nothing but still leads to a repaint.
        Select Case e.ProgressPercentage
            Case 10
                btnStatus.Image = My.Resources.download512
            Case 30
                btnStatus.Image = My.Resources.sendemail512
            Case 35
                btnStatus.Image = My.Resources.sendemail512
                btnStatus.Text = NumberOfEmails
            Case 40
                btnStatus.Image = My.Resources.sendsms512
            Case 45
                btnStatus.Image = My.Resources.sendsms512
                btnStatus.Text = NumberOfSMS
            Case 90
                btnStatus.Image = My.Resources.wait512
            Case 100
                btnStatus.Image = My.Resources.pause512
                btnStatus.Text = ""

            Case 666
                btnLicenseOffLimit.Visible = True


        End Select
        ' Refresh repaints at once rather than waiting for the message loop to handle the
        ' invalidation.
        btnStatus.Refresh()
    End Sub

    Private Sub btnKSEF_Wiz_Click(sender As Object, e As EventArgs) Handles btnKSEF_Wiz.Click
        ' The visualisation is only shown once the main-database checkbox of the configuration
        ' control is ticked; otherwise a message asks for configuration.
        If CheckSystemControl1.chkBazaGlowna.Checked = True Then
            Panel_drugi.Visible = False
            Panel_fill.Visible = True
            ' Panel_drugi is hidden and the control fills Panel_fill, brought in front of any
            ' other control sharing it.
            KSeF_Wizualizacja1.Dock = DockStyle.Fill
            KSeF_Wizualizacja1.BringToFront()
            KSeF_Wizualizacja1.Visible = True
            KSeF_Wizualizacja1.show_invoice_list()
        Else
            MsgBox("Najpierw skonnfiguruj program")
        End If
    End Sub

    Private Sub btnKSeF_download_Click(sender As Object, e As EventArgs) Handles btnKSeF_download.Click
        If CheckSystemControl1.chkBazaGlowna.Checked = True Then
            ' The grid is loaded before the panel is shown; ksef_load tests the same checkbox
            ' itself, so calling it on its own is guarded too.
            ksef_load()

            Panel_drugi.Visible = False
            Panel_fill.Visible = True
            Ksef1.Dock = DockStyle.Fill
            Ksef1.BringToFront()
            Ksef1.Visible = True
        Else
            MsgBox("Najpierw skonnfiguruj program")
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the Ksef1 firm grid to firms that have a KSeF token and status 1, puts a tick column
    ''' in front and hides the id, Ident and token columns. Firms inserted by the list methods carry
    ''' status 0, so they do not appear here until their status becomes 1.
    ''' </summary>
    Public Sub ksef_load()
        If CheckSystemControl1.chkBazaGlowna.Checked = False Then
            MsgBox("Najpierw wykonaj konfigurację programu")
            Return
        End If
        Try
            ' Clearing first keeps each reload from stacking one more tick column in front of the
            ' bound ones.
            Ksef1.dgvFirmyKSEF.Columns.Clear()

            Dim FirmyKSEFSQL As String = "select frm_wpisid, frm_akronim as Nazwa, 
                frm_nip as NIP, frm_ksef_system as System, frm_ksef_auth_type as Ident, frm_ksef_token as token from firmy
                where frm_ksef_token is not null
                and frm_status = 1"
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim dtFirmyKSEF As New System.Data.DataTable
            cmd.Connection = conn
            cmd.CommandText = FirmyKSEFSQL
            da.SelectCommand = cmd
            da.Fill(dtFirmyKSEF)

            Ksef1.dgvFirmyKSEF.DataSource = dtFirmyKSEF

            Dim nowaKolumna As New DataGridViewCheckBoxColumn
            nowaKolumna.HeaderText = "?"
            nowaKolumna.FalseValue = "0"
            nowaKolumna.TrueValue = "1"
            ' Inserting at 0 shifts every bound column right by one: 1 frm_wpisid, 2 Nazwa, 3 NIP,
            ' 4 System, 5 Ident, 6 token, which is what the indexes below assume.
            Ksef1.dgvFirmyKSEF.Columns.Insert(0, nowaKolumna)
            Ksef1.dgvFirmyKSEF.Columns(0).Width = 40
            Ksef1.dgvFirmyKSEF.Columns(1).Visible = False
            Ksef1.dgvFirmyKSEF.Columns(2).Width = 150
            Ksef1.dgvFirmyKSEF.Columns(5).Visible = False
            Ksef1.dgvFirmyKSEF.Columns(6).Visible = False

        Catch ex As Exception
            MsgBox("Wystąpił błąd: " + ex.Message)
        End Try
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
