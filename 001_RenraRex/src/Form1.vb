' Form1 is the main window. It imports declarations from each active firm's own database into the
' Deklaracje table of the main database, then sends email and SMS reminders about them. The bell
' button claims the sending slot, Ustawienia type 201, for this host and starts a
' BackgroundWorker. Each pass of the worker runs the importers, then the senders, then waits the
' number of minutes stored in type 401. Each importer reads the firms of one source system over
' the shared conn, opens each firm's database and inserts last month's declarations not yet stored
' under that system's dek_erpid code. The shared conn is used without being opened here, so it
' must already be open before the import methods or the worker run.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports Ksef.Invoices.XmlTransformers
Imports TreeksLicensingLibrary2
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared connection to the main database. The worker's type 401 and 201 queries and every
    ''' lookup and insert in the import methods run on it, while each firm's own database gets a
    ''' separate connection.
    ''' </summary>
    Public Shared conn As OleDbConnection
    ''' <summary>
    ''' Name of this workstation as written into, and compared with, Ustawienia type 201. It decides
    ''' which host may run a sending pass.
    ''' </summary>
    Public hostName As String
    ''' <summary>
    ''' Limit on firms in use. An import method stops inserting as soon as NumberOfFirmsUsed() is
    ''' larger than this value.
    ''' </summary>
    Public MAX_NUMBER_OF_FIRMS As Integer

    ''' <summary>
    ''' Sets the button tooltips and the version label, then shows the update button only when an
    ''' update is reported. It hides the working panels and fills in the tray balloon texts before
    ''' running the startup checks.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Guna2HtmlToolTip1.SetToolTip(btnBell, "Uruchom wysyłanie powiadomień")
        Guna2HtmlToolTip1.SetToolTip(btnStart, "Pokaż deklaracje")
        Guna2HtmlToolTip1.SetToolTip(btnKonfiguracja, "Pokaż menu konfiguracji programu")
        Guna2HtmlToolTip1.SetToolTip(btnHistoria, "Pokaż wysłane emaile i SMSy")
        Guna2HtmlToolTip1.SetToolTip(btnMinimiseToTray, "Niech program pracuje w tle")
        Guna2HtmlToolTip1.SetToolTip(btnExit, "Zakończ pracę programu")

        lblVer.Text = "ver: " & Application.ProductVersion

        If Updater.IsUpdateAvailable() Then
            btnUpdate.Visible = True
        End If

        Panel_drugi.Visible = False
        Panel_fill.Visible = False
        CheckSystemControl1.Visible = False
        NotifyIcon1.BalloonTipText = "Kliknij dwukrotnie ikonę by go przywrócić na pełny ekran"
        NotifyIcon1.BalloonTipTitle = "RenraRex jest tu, koło zegara i wciąż działa"

        ' A failure in TLLInitialCheck only shows its message, so initial_check below still runs
        ' in every case.
        Try
            TLLInitialCheck()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        initial_check()

    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' The declarations view opens only once chkBazaGlowna is ticked, which CheckSystemControl1
        ' uses to mark the main database as configured. Otherwise the user is sent to
        ' configuration.
        If CheckSystemControl1.chkBazaGlowna.Checked = True Then
            Panel_drugi.Visible = False
            Panel_fill.Visible = True
            Deklaracje21.Dock = DockStyle.Fill
            Deklaracje21.BringToFront()
            Deklaracje21.Visible = True
            Deklaracje21.show_deklaracje()
        Else
            MsgBox("Najpierw skonfiguruj program")
        End If

    End Sub

    ''' <summary>
    ''' Hides the window rather than closing it, so a running worker keeps working in the
    ''' background. The tray icon with the balloon text set in Form1_Load is then the way back.
    ''' </summary>
    Private Sub btnMinimiseToTray_Click(sender As Object, e As EventArgs) Handles btnMinimiseToTray.Click
        Me.WindowState = FormWindowState.Minimized
        Me.Visible = False
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(500)

    End Sub

    ''' <summary>
    ''' Both wizard handlers show the two panels, then dock their user control to fill and bring it
    ''' to the front over whatever was shown before.
    ''' </summary>
    Private Sub btnWizardDatabase_Click(sender As Object, e As EventArgs) Handles btnWizardDatabase.Click
        Panel_drugi.Visible = True
        Panel_fill.Visible = True
        SystemDatabaseCreate1.Visible = True
        SystemDatabaseCreate1.Dock = DockStyle.Fill
        SystemDatabaseCreate1.BringToFront()
    End Sub
    Private Sub btnWizardSMTP_Click(sender As Object, e As EventArgs) Handles btnWizardSMTP.Click
        Panel_drugi.Visible = True
        Panel_fill.Visible = True
        ' Ustawienia1 is hidden so it does not stay visible beside the SMTP wizard.
        Ustawienia1.Visible = False
        SmtpServer1.Visible = True
        SmtpServer1.Dock = DockStyle.Fill
        SmtpServer1.BringToFront()
    End Sub
    ''' <summary>
    ''' Background loop that collects new declarations and sends reminders. It works only while
    ''' Ustawienia type 201 holds this hostName. Type 201 is the single slot that keeps notification
    ''' sending to one workstation at a time. Unchecking both chkEmail and chkSMS ends the loop.
    ''' </summary>
    Private Sub bgwFindNewDeklaracje_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwFindNewDeklaracje.DoWork
        ' Wait between passes, in minutes. The final loop sleeps one second sleeptime * 60 times,
        ' so the default of 120 gives 7200 one-second steps, about two hours.
        Dim sleeptime As Integer
        Dim sqlstr = "select ust_wartosc from Ustawienia
                where ust_typ = 401"
        Dim cmd As New OleDbCommand(sqlstr, conn)
        Dim reader As OleDbDataReader

        reader = cmd.ExecuteReader
        If reader.HasRows Then
            reader.Read()
            ' The stored value is converted implicitly to Integer, so type 401 must hold a whole
            ' number.
            sleeptime = reader(0)
        Else
            sleeptime = 120
        End If
        reader.Close()


        While True
            ' Cancellation is polled after every step and every second of the wait. CancelAsync
            ' therefore takes effect within about a second after the step in progress returns.
            If bgwFindNewDeklaracje.CancellationPending = True Then
                e.Cancel = True
                Exit While
            Else
                If CheckSystemControl1.chkEmail.Checked = True Or CheckSystemControl1.chkSMS.Checked = True Then
                    Dim sqlstr7 = "select ust_wartosc from Ustawienia
                    where ust_typ = 201"
                    Dim cmd7 As New OleDbCommand(sqlstr7, conn)
                    Dim reader7 As OleDbDataReader

                    reader7 = cmd7.ExecuteReader
                    If reader7.HasRows Then
                        reader7.Read()
                        Dim stanowisko As String = reader7(0).ToString
                        reader7.Close()
                        ' Any other value, including "_", skips this pass entirely. Nothing is
                        ' collected or sent here while another workstation owns sending, and the
                        ' owner is read again a second later.
                        If stanowisko <> hostName Then
                            Threading.Thread.Sleep(1000)
                        Else

                            ' Progress values 10, 20, 30, 40, 90 and 100 are passed to
                            ' ReportProgress in this order, and 100 is reported when a
                            ' cancellation is seen. The import steps between 20 and 30 report
                            ' nothing.
                            bgwFindNewDeklaracje.ReportProgress(10)
                            get_new_deklaracje_Platnik()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                e.Cancel = True
                                Exit While
                            End If

                            bgwFindNewDeklaracje.ReportProgress(20)
                            get_new_deklaracje_Optima()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If


                            ' The importers run one after another on the worker thread, and each
                            ' takes a one-second pause followed by a cancellation check. A cancel
                            ' request never interrupts an import that is already running.
                            get_new_deklaracje_JPKV7_InsertGT()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            get_new_deklaracje_InsertGT()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            get_new_deklaracje_enova()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            get_new_deklaracje_BUCHALTER()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            get_new_deklaracje_RAKS()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            ' Sending comes after every import, so declarations stored in this
                            ' pass get their reminders in the same pass.
                            ' Each channel sends only when it is configured.
                            bgwFindNewDeklaracje.ReportProgress(30)
                            If CheckSystemControl1.chkEmail.Checked = True Then Send_email_deklaracja()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            bgwFindNewDeklaracje.ReportProgress(40)
                            ' Wait blocks the worker until the SMS task finishes, so the long wait
                            ' below starts only after all SMS sending is done.
                            If CheckSystemControl1.chkSMS.Checked = True Then send_SMS_deklaracja().Wait()
                            Threading.Thread.Sleep(1000)
                            If bgwFindNewDeklaracje.CancellationPending Then
                                bgwFindNewDeklaracje.ReportProgress(100)
                                e.Cancel = True
                                Exit While
                            End If

                            bgwFindNewDeklaracje.ReportProgress(90)

                            ' The wait runs only on the owning host. It ends early on cancellation
                            ' but not when the email and SMS boxes are unticked, which is noticed
                            ' only at the start of the next pass.
                            For x = 1 To sleeptime * 60
                                If bgwFindNewDeklaracje.CancellationPending Then
                                    bgwFindNewDeklaracje.ReportProgress(100)
                                    e.Cancel = True
                                    Exit While
                                End If
                                Threading.Thread.Sleep(1000)
                            Next

                        End If

                    End If
                Else
                    Exit While
                End If
            End If
        End While
    End Sub
    ''' <summary>
    ''' The three checks run in order: configuration, at least one channel, then licence. The first
    ''' that fails unticks the bell and explains why, so the worker can start only when all three
    ''' pass.
    ''' </summary>
    Private Sub btnBell_Click(sender As Object, e As EventArgs) Handles btnBell.Click
        If CheckSystemControl1.chkBazaGlowna.Checked = False Then
            btnBell.Checked = False
            MsgBox("Najpierw wykonaj konfigurację programu")
        ElseIf CheckSystemControl1.chkEmail.Checked = False And CheckSystemControl1.chkSMS.Checked = False Then
            btnBell.Checked = False
            MsgBox("Zdefiniuj sposób wysyłania powiadomień: serwer pocztowy lub bramkę SMS")

        ElseIf CheckSystemControl1.chkLicencja.Checked = False Then
            btnBell.Checked = False
            MsgBox("Nie posiadasz aktywnego abonamentu na ten produkt, w związku z czym wysyłanie powiadomień nie jest możliwe. Kup lub zamów DEMO.")

        Else

            ' The worker may be running commands on the shared conn, so these run on a connection
            ' of their own.
            Dim bellConn As New OleDbConnection(My.Settings.BazaGlownaConnectionString)
            Try
                bellConn.Open()
                ' The bell has already toggled when Click fires, so Checked holds the state the
                ' user just chose.
                If btnBell.Checked = True Then
                    Dim sqlstr = "select ust_wartosc from Ustawienia
                    where ust_typ = 201"
                    Dim cmd As New OleDbCommand(sqlstr, bellConn)
                    Dim reader As OleDbDataReader
                    reader = cmd.ExecuteReader

                    If reader.HasRows Then
                        reader.Read()
                        Dim comptowyslij As String = reader(0).ToString
                        reader.Close()


                        ' "_" marks the slot as free. Any other name than this host means another
                        ' workstation sends now, and taking over needs confirmation.
                        If comptowyslij <> hostName And comptowyslij <> "_" Then

                            ' Answering No leaves type 201 unchanged and unticks the bell. The
                            ' Finally block still closes bellConn on this early exit.
                            If MessageBox.Show("Aktualnie wysyłanie powiadomień odbywa się na komputerze " + comptowyslij + ". Czy chcesz wysyłać powiadomienia z tego komputera?", "Uwaga", MessageBoxButtons.YesNo) = DialogResult.No Then
                                btnBell.Checked = False
                                Exit Sub
                            End If


                        End If

                    End If

                    Dim sqlstr2 = "update Ustawienia
                    set ust_wartosc = ?
                    where ust_typ=201"
                    Dim cmd2 As New OleDbCommand(sqlstr2, bellConn)
                    ' Claims the slot for this host. A null hostName is stored as "". Once the
                    ' value changes, the other host's worker skips its sending passes because its
                    ' name no longer matches.
                    cmd2.Parameters.AddWithValue("@ust_wartosc", If(hostName, ""))
                    cmd2.ExecuteNonQuery()

                    lblBell.Text = "Wysyłanie powiadomień włączone."
                    btnBell.Image = My.Resources.bell512red

                    ' RunWorkerAsync on a busy BackgroundWorker throws, so it is started only when
                    ' idle. A worker still finishing a cancelled pass starts again when it completes.
                    If bgwFindNewDeklaracje.IsBusy <> True Then
                        bgwFindNewDeklaracje.RunWorkerAsync()
                    End If
                Else

                    ' The slot is reset to "_" only in this branch, which runs while the worker is
                    ' busy. It also stops the loop and restores the idle bell image.
                    If bgwFindNewDeklaracje.IsBusy Then
                        lblBell.Text = ""
                        btnBell.Image = My.Resources.bell512
                        bgwFindNewDeklaracje.CancelAsync()

                        Dim sqlstr2 = "update Ustawienia
                    set ust_wartosc = '_'
                    where ust_typ=201"
                        Dim cmd2 As New OleDbCommand(sqlstr2, bellConn)
                        cmd2.ExecuteNonQuery()

                    End If
                End If
            Catch ex As Exception
                MsgBox("Wystąpił błąd: " + ex.Message)
            Finally
                bellConn.Close()
            End Try

        End If
    End Sub


    ''' <summary>
    ''' Copies last month's declarations of every active firm whose frm_typ_erp matches the query's
    ''' text into Deklaracje under dek_erpid 4. It skips ones already present and stops at the firm
    ''' limit.
    ''' </summary>
    Public Sub get_new_deklaracje_enova()
        Dim curmonth As String
        Dim curyear As String

        curmonth = Now().Month

        ' Selects the previous month. In January the period is December of the previous year, and
        ' in month 5 it is "4" of the current year.
        If curmonth = 1 Then
            curyear = (Now.Year - 1).ToString()
            curmonth = "12"
        Else
            curyear = Now.Year.ToString()
            curmonth = Now.Month - 1
        End If

        ' Pads to two digits: "4" becomes "04", and "12" stays "12" because "012" keeps its last
        ' two characters.
        curmonth = Strings.Right("0" & curmonth, 2)


        ' Columns used below: 0 is the stored connection text, 5 is frm_wpisid (stored as
        ' dek_frmid), 6 is the database name and 7 is the server name.
        Dim sqlstr0 = "select ss.sqls_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa, ss.sqls_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'Soneta Enova'
            and frm_status = 1"
        Dim cmd0 As New OleDbCommand(sqlstr0, conn)
        Dim reader0 As OleDbDataReader

        reader0 = cmd0.ExecuteReader
        If reader0.HasRows Then
            While reader0.Read
                ' Builds the firm's connection from server name and database name, then appends
                ' the rest of the stored connection string.
                Dim sqlconnstart As String = "Data Source=" & reader0(7) & "; Initial Catalog=" & reader0(6) & "; " & reader0(0).ToString

                Dim acon As New OleDbConnection(sqlconnstart)
                acon.Open()

                ' Reads declarations of the chosen month and year that have Bufor = 0 and one of
                ' the listed type codes. Bank account and payment method come from left joins, so
                ' declarations without a payment row still appear, with empty columns.
                Dim sqlstr = "Select  D.ID as 'DkN_DkNID',D.NumerPelny as 'BZd_Opis',P.Termin as 'BZd_Termin',
                        D.Typ as 'DkN_TypDeklar', D.NumerNumer as 'DkN_Numer',  
                        P.KwotaValue as 'DkN_Kwota',
                        Concat(RIGHT('00' + CONVERT(NVARCHAR(2), DATEPART(MONTH,OkresFrom)), 2), Year(OkresFrom)) as 'DkN_RokMiesiac',
                        Z.Opis,R.[RachunekNumerNumer],
                        P.Podmiot, P.PodmiotType
                        from dbo.Deklaracje D
                        left Join dbo.Platnosci P on P.Dokument = D.ID AND P.DokumentType='Deklaracje'
                        LEFT JOIN dbo.Zaplaty Z ON P.SposobZaplaty = Z.ID	
                        LEFT JOIN dbo.RachBankPodmiot R on R.PodmiotType=P.PodmiotType and R.Podmiot =P.Podmiot and R.Priorytet =0
                        where Month(D.OkresFrom) = '" + curmonth + "' 
                        and Year(D.OkresFrom) ='" + curyear + "' 
                        and D.Bufor =0
                        and D.Typ in (1000, 1300, 1700, 1800, 1900, 8100, 8600)"

                Dim cmd As New OleDbCommand(sqlstr, acon)
                Dim reader As OleDbDataReader
                Dim terminplatnosci As String
                Dim kwota As Double

                reader = cmd.ExecuteReader
                If reader.HasRows Then
                    While reader.Read
                        ' The due date comes from the current month, not the declaration period.
                        ' For example, run in month 3, type 8100 gets "YYYY-03-25" and every other
                        ' type gets "YYYY-03-20".
                        If reader(3).ToString = "8100" Then
                            terminplatnosci = Now().Year.ToString + "-" + Strings.Right("0" & Now.Month.ToString, 2) & "-25"
                        Else
                            terminplatnosci = Now().Year.ToString + "-" + Strings.Right("0" & Now.Month.ToString, 2) & "-20"
                        End If
                        ' An empty or NULL amount becomes 0. Any other value is converted from its
                        ' text, so the conversion follows the current culture's number format.
                        If reader(5).ToString = "" Then
                            kwota = 0
                        Else
                            kwota = reader(5).ToString
                        End If

                        ' A row of this firm with the same source id and dek_erpid 4 means the
                        ' declaration is already stored, so it is not inserted again.
                        Dim sqlstr2 = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje
                                where dek_erpid = 4
                                and dek_id_deklaracja = ?
                                and dek_frmid = ?"
                        Dim cmd2 As New OleDbCommand(sqlstr2, conn)
                        cmd2.Parameters.AddWithValue("@dek_id_deklaracja", reader(0))
                        cmd2.Parameters.AddWithValue("@dek_frmid", reader0(5))
                        Dim reader2 As OleDbDataReader

                        reader2 = cmd2.ExecuteReader
                        If reader2.HasRows() Then

                        Else
                            ' Checked only before an actual insert. When the number of firms in
                            ' use exceeds the limit, the whole method returns and no later
                            ' declaration of any firm is stored in this pass.
                            If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                Exit Sub
                            End If
                            Dim sqlstr3 = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                values(?, ?, 0, ?, ?, 
                                ?, ?, ?, ?, NULL , NULL, 4)"

                            Dim cmd3 As New OleDbCommand(sqlstr3, conn)
                            ' The type and the name both use the first four characters of
                            ' NumerPelny, for example "Deklaracja " followed by those four
                            ' characters.
                            cmd3.Parameters.AddWithValue("@dek_typ", Strings.Left(reader(1), 4))
                            cmd3.Parameters.AddWithValue("@dek_id_deklaracja", reader(0))
                            cmd3.Parameters.AddWithValue("@dek_frmid", reader0(5))
                            ' The period is stored as month followed by year, such as "04" then
                            ' the four-digit year, the same value used in the WHERE clause.
                            cmd3.Parameters.AddWithValue("@dek_rm", curmonth + curyear)
                            cmd3.Parameters.AddWithValue("@dek_termin", terminplatnosci)
                            cmd3.Parameters.AddWithValue("@dek_nazpdm", "Deklaracja " + Strings.Left(reader(1), 4))
                            ' Column 8 is RachunekNumerNumer from the priority-0 bank account
                            ' join. It is empty when the join finds no account.
                            cmd3.Parameters.AddWithValue("@dek_nrrach", reader(8).ToString)
                            cmd3.Parameters.AddWithValue("@dek_kwota1", kwota)
                            cmd3.ExecuteNonQuery()
                        End If

                        reader2.Close()
                    End While

                End If
                reader.Close()
                acon.Close()

            End While
        End If
        reader0.Close()
    End Sub
    ''' <summary>
    ''' Imports last month's declarations of active firms of a second source system under dek_erpid
    ''' 3. It follows the same steps as get_new_deklaracje_enova but matches the period by month
    ''' name and year.
    ''' </summary>
    Public Sub get_new_deklaracje_InsertGT()
        Dim curmonth As String
        Dim miesiac As String
        Dim curyear As String

        curmonth = Now.Month

        miesiac = ""

        ' Same previous-month rule as in get_new_deklaracje_enova: January maps to December of the
        ' previous year.
        If curmonth = 1 Then
            curyear = (Now.Year - 1).ToString()
            curmonth = "12"
        Else
            curyear = Now.Year.ToString()
            curmonth = Now.Month - 1
        End If

        curmonth = Strings.Right("0" & curmonth, 2)

        ' Turns the two-digit month into the month-name text that de_Okres holds. The trailing
        ' space separates name and year, so April gives "kwiecień " followed by the year.
        Select Case curmonth
            Case "01"
                miesiac = "styczeń "
            Case "02"
                miesiac = "luty "
            Case "03"
                miesiac = "marzec "
            Case "04"
                miesiac = "kwiecień "
            Case "05"
                miesiac = "maj "
            Case "06"
                miesiac = "czerwiec "
            Case "07"
                miesiac = "lipiec "
            Case "08"
                miesiac = "sierpień "
            Case "09"
                miesiac = "wrzesień "
            Case "10"
                miesiac = "październik "
            Case "11"
                miesiac = "listopad "
            Case 12
                miesiac = "grudzień "


        End Select

        Dim sqlstr0 = "select ss.sqls_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa, ss.sqls_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'Insert GT'
            and frm_status = 1"
        Dim cmd0 As New OleDbCommand(sqlstr0, conn)
        Dim reader0 As OleDbDataReader

        reader0 = cmd0.ExecuteReader
        If reader0.HasRows Then
            While reader0.Read
                Dim sqlconnstart As String = "Data Source=" & reader0(7) & "; Initial Catalog=" & reader0(6) & "; " & reader0(0).ToString

                Dim acon As New OleDbConnection(sqlconnstart)
                acon.Open()

                ' The CASE turns de_idWzorca into a short type name that becomes dek_typ. The
                ' account number comes from a subquery over rb__RachBankowy, and de_Okres must
                ' match the month name and year exactly.
                Dim sqlstr = "select de_id as 'DkN_DkNID', 
                    case de_idWzorca when 401 then 'CIT8' when 445 then 'PIT5L' when 441 then 'PIT5' when 483 then 'PIT4' when 489 then 'PIT4' end, 
                    de_Okres,de_DoZaplaty as 'DkN_Kwota',
                    de_DoPrzeniesienia,Concat(format(DATEADD(MONTH, +1,de_OkresOd),'yyyy'),'-',
                    format(DATEADD(month, +1,de_OkresOd),'MM'),'-20') as 'BZd_Termin',
                    (Select TOP 1 dp_Wartosc from [dbo].[dekl_Pole] where dp_NrPola =1 and dp_IdDeklaracji=de_id) as 'PodNip',
                    Concat(Year(de_OkresOd), RIGHT('00' + CONVERT(NVARCHAR(2), 
                    DATEPART(MONTH,de_OkresOd)), 2)) as 'DkN_RokMiesiac',de_Nadwyzka,
                    (SELECT TOP 1 rb_Numer from [dbo].[rb__RachBankowy] 
                    where rb_Status <> 'U' and rb_TypObiektu = 3 and rb_IdObiektu = 1 
                    and rb_IndywidualnyPodatkowy = 1 and rb_IndywPodatkowyWspolnik = 1) as 'BZd_RachunekNr',
                    (SELECT adr_NazwaPelna from [dbo].[is__Instytucja] I 
                    INNER JOIN [dbo].[adr__Ewid] A on I.is_Id=A.adr_IdObiektu WHERE adr_TypAdresu=5 AND is_Id=1) as 'Urz_Nazwa1'
                    from [dbo].[dekl__Ewid]
                    where de_Okres='" & miesiac & curyear & "'
                    and de_idWzorca  in (401, 441, 445, 476, 483, 489) "

                Dim cmd As New OleDbCommand(sqlstr, acon)
                Dim reader As OleDbDataReader
                Dim terminplatnosci As String
                Dim kwota As Double

                reader = cmd.ExecuteReader
                If reader.HasRows Then
                    While reader.Read


                        ' Every declaration from this source gets the 20th of the current month as
                        ' its due date. The BZd_Termin column computed by the query is not used.
                        terminplatnosci = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) & "-20"

                        ' Column 3 is de_DoZaplaty. It is 0 when empty, otherwise converted from
                        ' its text.
                        If reader(3).ToString = "" Then
                            kwota = 0
                        Else
                            kwota = reader(3).ToString
                        End If

                        ' A row of this firm with the same source id under dek_erpid 3 means the
                        ' declaration is already imported, so it is skipped.
                        Dim sqlstr2 = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje
                                where dek_erpid = 3
                                and dek_id_deklaracja = ?
                                and dek_frmid = ?"
                        Dim cmd2 As New OleDbCommand(sqlstr2, conn)
                        cmd2.Parameters.AddWithValue("@dek_id_deklaracja", reader(0))
                        cmd2.Parameters.AddWithValue("@dek_frmid", reader0(5))
                        Dim reader2 As OleDbDataReader

                        reader2 = cmd2.ExecuteReader
                        If reader2.HasRows() Then

                        Else
                            ' Same firm-limit rule as in get_new_deklaracje_enova: exceeding it
                            ' ends the whole method.
                            If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                Exit Sub
                            End If
                            Dim sqlstr3 = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                values(?, ?, 0, ?, ?, 
                                ?, ?, ?, ?, 0 , 0 , 3)"

                            Dim cmd3 As New OleDbCommand(sqlstr3, conn)
                            cmd3.Parameters.AddWithValue("@dek_typ", reader(1).ToString)
                            cmd3.Parameters.AddWithValue("@dek_id_deklaracja", reader(0))
                            cmd3.Parameters.AddWithValue("@dek_frmid", reader0(5))
                            cmd3.Parameters.AddWithValue("@dek_rm", curmonth + curyear)
                            cmd3.Parameters.AddWithValue("@dek_termin", terminplatnosci)
                            cmd3.Parameters.AddWithValue("@dek_nazpdm", "Deklaracja " & reader(1).ToString)
                            ' Column 9 is BZd_RachunekNr, the account found by the subquery. It is
                            ' empty when no account matches.
                            cmd3.Parameters.AddWithValue("@dek_nrrach", reader(9).ToString)
                            cmd3.Parameters.AddWithValue("@dek_kwota1", kwota)
                            cmd3.ExecuteNonQuery()
                        End If

                        reader2.Close()
                    End While

                End If
                reader.Close()
                acon.Close()
            End While
        End If
        reader0.Close()
    End Sub

End Class
