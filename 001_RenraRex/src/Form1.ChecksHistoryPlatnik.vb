Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This computer's hardware id, sent with every request to the update server.
    ''' </summary>
    Public ReadOnly Property HWID As String
        Get
            ' Each read of HWID asks tlli again. Nothing is cached here.
            Return tlli.GetActualHardwareID()
        End Get
    End Property

    ''' <summary>
    ''' Reads the licence state from the licensing library into chkLicencja. Without a licence
    ''' the firm limit is 0 and the licence screen says so.
    ''' </summary>
    Public Sub TLLInitialCheck()
        ' Only the unlicensed case changes anything. With a licence, MAX_NUMBER_OF_FIRMS and the
        ' licence screen's texts keep whatever values they already had.
        Dim licencja As Boolean = tlli.IsLicensed()
        CheckSystemControl1.chkLicencja.Checked = licencja
        If Not licencja Then
            ' The declaration imports stop when MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed(). With a
            ' limit of 0 and no firm used yet, 0 < 0 is false and the first insert still runs.
            ' With one firm used, 0 < 1 ends the import.
            MAX_NUMBER_OF_FIRMS = 0
            Licencjonowanie1.txtLicenseOwner.Text = "Posiadacz: brak licencji"
            Licencjonowanie1.txtExpiryDate.Text = "Subskrypcja: nieaktywna"
            Licencjonowanie1.lblNumberOfLic.Text = "Liczba licencji: 0"
        End If
    End Sub

    ''' <summary>
    ''' Opens conn from the stored connection string when it is not open yet, then ticks the boxes
    ''' of CheckSystemControl1 from the database and shows the wizard button of the first step
    ''' not configured yet. With no stored connection everything stays unticked.
    ''' </summary>
    Public Sub initial_check()
        Dim firmy As Boolean
        ' This is set before the Try, so it is set even when the database cannot be reached.
        hostName = My.Computer.Name
        Try
            ' An open conn is reused. A new one is built only when conn is missing or not Open and
            ' a connection string is stored. An empty string skips both the opening and the checks
            ' below.
            If (conn Is Nothing OrElse conn.State <> ConnectionState.Open) AndAlso My.Settings.BazaGlownaConnectionString <> "" Then
                conn = New OleDbConnection(My.Settings.BazaGlownaConnectionString)
                conn.Open()
            End If
            ' The boxes are assigned only inside this block. If Open throws, the Catch reports it
            ' and the gating below uses whatever the boxes already held.
            If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then
                CheckSystemControl1.chkBazaGlowna.Checked = True
                ' E-mail counts as configured only when all six settings 101 to 106 are non-empty.
                ' Five filled rows give 5 <> 6 and clear the box. Extra rows for one ust_typ also
                ' raise count(*).
                CheckSystemControl1.chkEmail.Checked = CountRows("select count(*) from Ustawienia where ust_typ between 101 and 106 and ust_wartosc <> ''") = 6
                CheckSystemControl1.chkSMS.Checked = CountRows("select count(*) from Ustawienia where ust_typ between 301 and 303 and ust_wartosc <> ''") = 3
                ' A Płatnik database whose status is not -100 ticks the box, and so does setting
                ' 501 equal to '1'. Because Or does not short-circuit, both queries always run.
                CheckSystemControl1.chkBazaPlatnik.Checked = CountRows("select count(*) from BazyPlatnik where pl_status <> -100") > 0 _
                    Or CountRows("select count(*) from Ustawienia where ust_typ = 501 and ust_wartosc = '1'") > 0
                CheckSystemControl1.chkSQL.Checked = CountRows("select count(*) from SQLServers where sqls_status <> -100") > 0
                ' firmy stays False when the connection is not open or a query throws first.
                firmy = CountRows("select count(*) from Firmy where frm_status = 1") > 0
            End If
        Catch ex As Exception
            MsgBox("Nie można połączyć się z bazą danych programu: " & ex.Message)
        End Try

        ' Each step requires the one before it, so at most one wizard button is visible. For
        ' example, baza True and email False make platnik and firmy False, and only btnWizardSMTP
        ' shows. The SMS and SQL boxes do not take part in this chain.
        Dim baza = CheckSystemControl1.chkBazaGlowna.Checked
        Dim email = baza AndAlso CheckSystemControl1.chkEmail.Checked
        Dim platnik = email AndAlso CheckSystemControl1.chkBazaPlatnik.Checked
        firmy = platnik AndAlso firmy
        btnWizardDatabase.Visible = Not baza
        btnWizardSMTP.Visible = baza And Not email
        btnWizardPlatnik.Visible = email And Not platnik
        btnWizardKontrahent.Visible = platnik And Not firmy
        ' The prompt follows the same order as the buttons and names the first unmet step.
        If Not baza Then
            lblInfoConfig.Text = "Zacznij od utworzenia bazy danych programu:"
        ElseIf Not email Then
            lblInfoConfig.Text = "Skonfiguruj wysyłanie e-maili:"
        ElseIf Not platnik Then
            lblInfoConfig.Text = "Wskaż bazę programu Płatnik:"
        ElseIf Not firmy Then
            lblInfoConfig.Text = "Uzupełnij dane firm i aktywuj te, które mają dostawać powiadomienia:"
        Else
            lblInfoConfig.Text = "Wysyłanie powiadomień nigdy nie było tak proste!"
        End If
    End Sub

    ''' <summary>
    ''' The method returns the first column of the first row, so callers pass single-value count
    ''' queries, which return one row. Read's result is not checked. Any exception reaches the
    ''' caller's Catch.
    ''' </summary>
    Private Function CountRows(sql As String) As Integer
        Dim reader As OleDbDataReader = New OleDbCommand(sql, conn).ExecuteReader()
        reader.Read()
        CountRows = CInt(reader(0))
        reader.Close()
    End Function

    ''' <summary>
    ''' Fills the history grid from Powiadomienia: the checked boxes choose e-mail (1) and/or SMS
    ''' (2), the text boxes filter by firm and title. A button column goes in at 0, so the message
    ''' body is cell 10, where the grid's CellContentClick reads it.
    ''' </summary>
    Sub ShowPowiadomieniaList()
        Try
            ' Each checked box's Tag is joined as raw text into the IN list. With no box checked
            ' the list becomes "0", which keeps the SQL valid but matches only rows whose sending
            ' method is 0.
            Dim filtr As String = String.Join(",", MainMessagesSentList1.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox) _
                .Where(Function(c) c.Checked).Select(Function(c) c.Tag.ToString()))
            If filtr = "" Then filtr = "0"

            ' Clearing first removes the button column added by the previous call. Without it,
            ' each refresh would insert another "Pokaż" column.
            MainMessagesSentList1.dgvListaPowiadomienia.Columns.Clear()
            Dim sql As String = "select pow_id, pow_frm_akronim as 'Kontrahent', pow_tytul as 'Tytuł',
                case pow_sposob_wysylki when 1 then 'Email' when 2 then 'SMS' end as 'Sposób',
                pow_datautworz as 'Utworzono', pow_data_wysylki as 'Wysłano', pow_status as 'Status',
                pow_id_deklaracja, pow_frm_id, pow_tresc
                from Powiadomienia
                where pow_sposob_wysylki in (" & filtr & ")
                and coalesce(pow_frm_akronim, '') like '%' + ? + '%'
                and coalesce(pow_tytul, '') like '%' + ? + '%'
                order by pow_id desc"
            Dim cmd As New OleDbCommand(sql, conn)
            Dim da As New OleDbDataAdapter
            Dim dt As New DataTable
            ' The two ? marks bind by position, firm first and title second. Empty boxes give
            ' '%%', and because of the coalesce that matches NULL firm names and titles too.
            cmd.Parameters.AddWithValue("@akronim", MainMessagesSentList1.txtKontrahent.Text)
            cmd.Parameters.AddWithValue("@tytul", MainMessagesSentList1.txtTytul.Text)
            da.SelectCommand = cmd
            da.Fill(dt)
            MainMessagesSentList1.dgvListaPowiadomienia.DataSource = dt

            Dim btnPokaz As New DataGridViewButtonColumn()
            btnPokaz.HeaderText = "Treść"
            btnPokaz.Text = "Pokaż"
            btnPokaz.UseColumnTextForButtonValue = True
            MainMessagesSentList1.dgvListaPowiadomienia.Columns.Insert(0, btnPokaz)
            ' After the insert, 1 is pow_id, 3 is Tytuł, and 8, 9 and 10 are pow_id_deklaracja,
            ' pow_frm_id and pow_tresc. Adding or reordering selected columns shifts all of these
            ' indexes.
            MainMessagesSentList1.dgvListaPowiadomienia.Columns(1).Visible = False
            MainMessagesSentList1.dgvListaPowiadomienia.Columns(3).Width = 300
            MainMessagesSentList1.dgvListaPowiadomienia.Columns(8).Visible = False
            MainMessagesSentList1.dgvListaPowiadomienia.Columns(9).Visible = False
            MainMessagesSentList1.dgvListaPowiadomienia.Columns(10).Visible = False
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Registers the Płatnik database given on CheckPlatnikDatabase1 (Access file or SQL Server) in
    ''' BazyPlatnik. The connection is neither opened nor tested here.
    ''' </summary>
    Sub save_Platnik_database()
        Dim connStr, typ, nazwa As String
        If CheckPlatnikDatabase1.rbnAccess.Checked Then
            typ = "ACCESS"
            ' For Access, the stored name is the file path itself.
            nazwa = CheckPlatnikDatabase1.txtDataSourceACCESS.Text
            connStr = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & nazwa & "; Jet OLEDB:Database Password=" & CheckPlatnikDatabase1.txtPasswordACCESS.Text & "; "
        Else
            typ = "SQL"
            nazwa = CheckPlatnikDatabase1.txtInitialCatalog.Text
            connStr = "Provider=SQLOLEDB; Data Source=" & CheckPlatnikDatabase1.txtDataSourceSQL.Text & "; Initial Catalog=" & nazwa & "; "
            ' An empty user id selects Windows authentication. Otherwise the user and password are
            ' written into the stored connection string.
            If CheckPlatnikDatabase1.txtUserID.Text = "" Then
                connStr = connStr & "Integrated Security=SSPI; "
            Else
                connStr = connStr & "User Id=" & CheckPlatnikDatabase1.txtUserID.Text & "; Password=" & CheckPlatnikDatabase1.txtPasswordSQL.Text & "; "
            End If
        End If

        ' pl_status starts at 0. Show_Platnik_Databases shows that as OK, and initial_check counts
        ' it as a configured Płatnik database. There is no Try here, so errors reach the caller.
        Dim commandInsert = New OleDbCommand("insert into BazyPlatnik
            (pl_typ, pl_nazwa, pl_connectionstring, pl_status)
            values (?, ?, ?, 0)", conn)
        commandInsert.Parameters.AddWithValue("?", typ)
        commandInsert.Parameters.AddWithValue("?", nazwa)
        commandInsert.Parameters.AddWithValue("?", connStr)
        commandInsert.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Imports the payers of the newest BazyPlatnik row into Firmy: a firm with the same NIP gets
    ''' the Płatnik link, any other payer becomes a new, inactive firm.
    ''' </summary>
    Sub Add_Platnik_list()
        Try
            ' The highest pl_id is taken, so this must run after save_Platnik_database has
            ' inserted the new row. With an empty table, Read returns False and readerMax(0)
            ' throws, which the Catch reports.
            Dim readerMax As OleDbDataReader = New OleDbCommand("select pl_id, pl_connectionstring from BazyPlatnik
                where pl_id = (select max(pl_id) from BazyPlatnik)", conn).ExecuteReader()
            readerMax.Read()
            Dim idPlatnik As Object = readerMax(0)
            ' The connection string is read before readerMax is closed, because the reader's
            ' values are unavailable after Close.
            Dim connPlatnik As New OleDbConnection(readerMax(1).ToString)
            readerMax.Close()
            connPlatnik.Open()

            Dim readerPlatnik As OleDbDataReader = New OleDbCommand("select NAZWASKR, NIP, id from PLATNIK", connPlatnik).ExecuteReader()
            While readerPlatnik.Read()
                ' Dashes are stripped, so "123-456-78-90" is matched and stored as "1234567890".
                ' Existing firms are found only if their frm_nip is stored without dashes.
                Dim nip As String = Replace(readerPlatnik(1).ToString, "-", "")
                Dim commandFound = New OleDbCommand("select frm_wpisid from Firmy where frm_nip = ?", conn)
                commandFound.Parameters.AddWithValue("?", nip)
                Dim readerFound As OleDbDataReader = commandFound.ExecuteReader()
                ' HasRows only says whether some firm has this NIP. If several share it, the
                ' update below changes all of them.
                Dim nowa As Boolean = Not readerFound.HasRows
                readerFound.Close()
                ' Parameters go by position: the update takes the first three, the insert all four.
                Dim command = New OleDbCommand(If(nowa,
                    "insert into Firmy (frm_bazaplatnik_id, frm_id_platnik_w_bazie, frm_nip, frm_akronim, frm_datautworz, frm_status)
                        values (?, ?, ?, ?, getutcdate(), 0)",
                    "update Firmy set frm_bazaplatnik_id = ?, frm_id_platnik_w_bazie = ? where frm_nip = ?"), conn)
                command.Parameters.AddWithValue("?", idPlatnik)
                command.Parameters.AddWithValue("?", readerPlatnik(2))
                command.Parameters.AddWithValue("?", nip)
                If nowa Then command.Parameters.AddWithValue("?", readerPlatnik(0).ToString)
                command.ExecuteNonQuery()
            End While
            readerPlatnik.Close()
            connPlatnik.Close()
        Catch ex As Exception
            MsgBox("Wystąpił błąd po dodaniu: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every BazyPlatnik row is listed, deleted ones included. Status -100 shows as Usunięty, 0 as
    ''' OK, and any other value as empty, because the CASE has no Else.
    ''' </summary>
    Sub Show_Platnik_Databases()
        Try
            CheckPlatnikDatabase1.dgvListaBazPlatnik.Columns.Clear()

            Dim sql As String = "Select pl_id as Nr, pl_nazwa as Nazwa, pl_typ as Typ, case pl_status when -100 then 'Usunięty' when 0 then 'OK' end as Status
                from BazyPlatnik
                order by 1"
            Dim command As New OleDbCommand(sql, conn)
            Dim adapter As New OleDbDataAdapter
            Dim dt As New DataTable()
            adapter.SelectCommand = command
            adapter.Fill(dt)
            CheckPlatnikDatabase1.dgvListaBazPlatnik.DataSource = dt
            ' The widths follow the select order: Nr, Nazwa, Typ, Status.
            CheckPlatnikDatabase1.dgvListaBazPlatnik.Columns(0).Width = 20
            CheckPlatnikDatabase1.dgvListaBazPlatnik.Columns(1).Width = 100
            CheckPlatnikDatabase1.dgvListaBazPlatnik.Columns(2).Width = 100
            CheckPlatnikDatabase1.dgvListaBazPlatnik.Columns(3).Width = 100
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub

    Private Sub btnKonfiguracja_Click(sender As Object, e As EventArgs) Handles btnKonfiguracja.Click
        ' The second panel is made visible before PokazMenu shows the configuration menu on it.
        Panel_drugi.Visible = True
        Ustawienia.PokazMenu(Ustawienia1)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' The tray icon is hidden before exiting so it does not linger in the notification area.
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub
End Class
