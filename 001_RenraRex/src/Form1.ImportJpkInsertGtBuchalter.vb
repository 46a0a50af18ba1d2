' Imports monthly tax declarations for the month before the run from two kinds of accounting
' sources into the central Deklaracje table, and handles two small form UI events. Both import
' methods first read the active firms from the central database through the shared form connection
' conn, which they expect to be already open. For each firm they open a connection to the firm's
' own source and read its declarations. They insert only those that a lookup on Deklaracje does
' not already find. Insert GT firms are read from a per-firm SQL Server database and stored with
' dek_erpid 3; BUCHALTER firms are read from dBASE files and stored with dek_erpid 2.
Imports System.Data.OleDb
Imports Microsoft.Data.SqlClient
Imports Microsoft.Extensions.Configuration
Imports Microsoft.Extensions.DependencyInjection
Imports TelbezaLicensingLib
Imports Ksef.Invoices.Services
Imports CSharpFunctionalExtensions
Imports Microsoft.Extensions.Logging
Imports Ksef.Invoices.Parsers
Imports Ksef.Invoices.Transformers.JpkVat
Imports Microsoft.Extensions.Options
Imports System.Drawing.Imaging
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports System.Data.Common
Imports System.Security
Imports Guna.UI2.WinForms
Imports Ksef.Invoices.XmlTransformers
Imports Microsoft.Extensions.Configuration.UserSecrets
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports System.Net.Http
Imports FirebirdSql.Data.FirebirdClient
Imports System.Security.Policy


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads approved VAT7 declarations (template 418) for the previous month from every active
    ''' Insert GT firm's database and adds the missing ones to Deklaracje. The firm limit is checked
    ''' only right before an insert, so a run in which every declaration already exists never
    ''' reaches that check.
    ''' </summary>
    Public Sub get_new_deklaracje_JPKV7_InsertGT()
        Dim m As String
        Dim msc As String
        Dim rok As String
        Dim reader1 As OleDbDataReader
        Dim server_con As String
        Dim sql1 As String

        ' The period is always the month before the run. January rolls back to December of the
        ' previous year; in any other month only the month number drops by one and the year stays.
        m = Now.Month
        msc = ""
        If (m = 1) Then
            rok = (Now.Year - 1).ToString
            m = "12"
        Else
            rok = (Now.Year).ToString
            m = Now.Month - 1
        End If
        ' Pads the month to two digits. A run in March yields "02", and "12" stays "12" because
        ' only the last two characters are kept.
        m = Strings.Right("0" + m, 2)

        ' The month name ends with a space so that msc followed by rok matches the de_Okres text
        ' in the firm database. For February this gives 'luty ' followed by the four-digit year.
        Select Case m
            Case "01"
                msc = "styczeń "
            Case "02"
                msc = "luty "
            Case "03"
                msc = "marzec "
            Case "04"
                msc = "kwiecień "
            Case "05"
                msc = "maj "
            Case "06"
                msc = "czerwiec "
            Case "07"
                msc = "lipiec "
            Case "08"
                msc = "sierpień "
            Case "09"
                msc = "wrzesień "
            Case "10"
                msc = "październik "
            Case "11"
                msc = "listopad "
            Case 12
                msc = "grudzień "
        End Select

        ' Selects active Insert GT firms joined to their SQL Server configuration. The column
        ' positions are read later: 0 is the stored connection string remainder, 5 the firm id
        ' written as dek_frmid, 6 the ERP database name and 7 the server name.
        sql1 = "select ss.sqls_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa, ss.sqls_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'Insert GT'
            and frm_status = 1"

        Dim Command1 As OleDbCommand
        Command1 = New OleDbCommand(sql1, conn)
        reader1 = Command1.ExecuteReader()

        If reader1.HasRows Then
            While reader1.Read()
                Dim con1 As OleDbConnection
                Dim sql2 As String
                Dim reader2 As OleDbDataReader
                Dim Command2 As OleDbCommand
                ' Builds the per-firm connection from the server name, the database name and the
                ' stored remainder, so each firm is read from its own database.
                server_con = "Data Source=" & reader1(7) & "; Initial Catalog=" & reader1(6) & "; " & reader1(0).ToString
                con1 = New OleDbConnection(server_con)
                con1.Open()
                ' Selects template 418 declarations whose period text equals msc plus rok and
                ' whose first linked JPK package is approved. Declarations without an approved
                ' package are left out until a later run. The fields read later by position are 0
                ' for the source id, 3 for the amount due, 4 for the amount carried forward and 9
                ' for the tax bank account.
                sql2 = "select de_id as 'DkN_DkNID',de_idWzorca,de_Okres, de_DoZaplaty as 'DkN_Kwota',
                    de_DoPrzeniesienia,Concat(format(DATEADD(MONTH, +1,de_OkresOd),'yyyy'),'-',
                    format(DATEADD(month, +1,de_OkresOd),'MM'),'-25') as 'BZd_Termin',
                    (Select dp_Wartosc from [dbo].[dekl_Pole] where dp_NrPola =1 and dp_IdDeklaracji=de_id) as 'PodNip',
                    Concat(Year(de_OkresOd), RIGHT('00' + CONVERT(NVARCHAR(2), DATEPART(MONTH,de_OkresOd)), 2)) as 'DkN_RokMiesiac',de_Nadwyzka,(SELECT rb_Numer from [dbo].[rb__RachBankowy] where rb_Status <> 'U' and rb_TypObiektu = 3 and rb_IdObiektu = 1 and rb_IndywidualnyPodatkowy = 1 and rb_IndywPodatkowyWspolnik = 1) as 'BZd_RachunekNr',(SELECT adr_NazwaPelna from [dbo].[is__Instytucja] I INNER JOIN [dbo].[adr__Ewid] A on I.is_Id=A.adr_IdObiektu WHERE adr_TypAdresu=5 AND is_Id=1) as 'Urz_Nazwa1'
                    from [dbo].[dekl__Ewid]
                    where de_idWzorca  in (418) and de_Okres='" + msc + rok + "' 
                    and ((select TOP 1 jpkp_Zatwierdzona  from [dbo].[jpk_Plik] 
                    Left Join [dbo].[jpk_Paczka] on jpk_IdPaczki=jpkp_Id
                    where jpk_IdDeklaracji=de_Id ) = 1)"
                Command2 = New OleDbCommand(sql2, con1)
                reader2 = Command2.ExecuteReader()

                If reader2.HasRows Then
                    While reader2.Read()

                        ' The due date is the 25th of the month in which the import runs, not the
                        ' declaration's own BZd_Termin column; a run in March stores the 25th of
                        ' March.
                        Dim termin As String = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) + "-25"
                        Dim vat As Double
                        Dim do_przeniesienia As Double
                        Dim sql3 As String
                        Dim Command3 As OleDbCommand
                        Dim reader3 As OleDbDataReader

                        ' A database null converts to an empty string here. Missing amounts
                        ' therefore become 0 instead of failing the conversion to Double.
                        If (reader2(3).ToString() = "") Then
                            vat = 0
                        Else
                            vat = reader2(3).ToString()
                        End If

                        If (reader2(4).ToString() = "") Then
                            do_przeniesienia = 0
                        Else
                            do_przeniesienia = reader2(4).ToString()
                        End If

                        ' Each Insert GT declaration is identified by its source id together with
                        ' dek_erpid = 3 and the firm, since every firm has a database of its own.
                        ' If a row already exists, it is skipped.
                        sql3 = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje
                                where dek_erpid = 3
                                and dek_id_deklaracja = ?
                                and dek_frmid = ?"

                        Command3 = New OleDbCommand(sql3, conn)
                        Command3.Parameters.AddWithValue("@dek_id_deklaracja", reader2(0))
                        Command3.Parameters.AddWithValue("@dek_frmid", reader1(5))
                        reader3 = Command3.ExecuteReader()
                        If (Not reader3.HasRows) Then

                            ' If the licensed firm count is exceeded, the method returns at once,
                            ' so no further declarations or firms are processed in this run.
                            If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                Exit Sub
                            End If

                            ' dek_rm is the padded month followed by the year, for example 02 and
                            ' then the four-digit year. dek_kwota3 is fixed at 0 and dek_stan
                            ' starts at 0. OleDb placeholders are positional, so the parameters
                            ' below must be added in exactly this order.
                            Dim sql4 = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                values('VAT7', ?, 0,?, '" + m + rok + "', 
                                '" + termin + "', 'Deklaracja VAT7', ?, ?, ?, 0, 3)"
                            Dim command4 As OleDbCommand
                            command4 = New OleDbCommand(sql4, conn)
                            command4.Parameters.AddWithValue("@dek_id_deklaracja", reader2(0))
                            command4.Parameters.AddWithValue("@dek_frmid", reader1(5))
                            command4.Parameters.AddWithValue("@dek_nrrach", reader2(9).ToString)
                            command4.Parameters.AddWithValue("@dek_kwota1", vat)
                            command4.Parameters.AddWithValue("@dek_kwota2", do_przeniesienia)
                            command4.ExecuteNonQuery()

                        End If

                        ' Closes the lookup reader whether or not an insert happened, before the
                        ' next declaration runs another query on conn.
                        reader3.Close()

                    End While
                End If
                reader2.Close()
                con1.Close()
            End While
        End If
        reader1.Close()


    End Sub


    ''' <summary>
    ''' Reads the previous month's VAT7, PIT5, PIT5L and PPE figures from each active BUCHALTER
    ''' firm's dBASE tables and inserts the missing ones into Deklaracje with dek_erpid 2. The
    ''' source has no declaration id, so dek_id_deklaracja is stored as 0. Duplicates are detected
    ''' by type and period together with either the firm id or the partner tax number.
    ''' </summary>
    Public Sub get_new_deklaracje_BUCHALTER()
        ' Uses the same previous-month rule as the Insert GT import, but m stays unpadded here
        ' ("2" for February) because the dBASE filters compare it unquoted as a number. The padded
        ' form is built inline wherever dek_rm is written or matched.
        Dim m As String = Now.Month
        Dim rok As String
        If (m = 1) Then
            rok = (Now.Year - 1).ToString
            m = "12"
        Else
            rok = Now.Year.ToString
            m = Now.Month - 1
        End If


        Dim sql1 = "select frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'BUCHALTER'
            and frm_status = 1"
        Dim command1 As OleDbCommand
        command1 = New OleDbCommand(sql1, conn)
        Dim reader1 As OleDbDataReader
        reader1 = command1.ExecuteReader()

        If (reader1.HasRows) Then

            While (reader1.Read())
                Dim server_con As String
                ' frm_baza_erp_nazwa serves as the Jet data source, which is the location of the
                ' firm's dBASE IV tables.
                server_con = "Provider=Microsoft.Jet.OLEDB.4.0; Extended Properties=dBASE IV; Data Source=" & reader1(4)


                Dim conn1 As OleDbConnection
                conn1 = New OleDbConnection(server_con)
                conn1.Open()

                ' Table names carry the last two digits of the year, so each year's figures are
                ' kept in separate tables; a year ending in 25 reads b5v7mc25. Only the first
                ' matching row is read. Its o40, o47 and o45 values become dek_kwota1, dek_kwota2
                ' and dek_kwota3.
                Dim sql2 = "select  rok, mie, o40, o47, o45 from b5v7mc" + Strings.Right(rok, 2) + " where rok = " + rok + " and mie=" + m
                Dim command2 As OleDbCommand
                command2 = New OleDbCommand(sql2, conn1)
                Dim reader2 As OleDbDataReader
                reader2 = command2.ExecuteReader()

                If (reader2.HasRows) Then
                    reader2.Read()
                    Dim termin As String = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) + "-25"
                    ' With no source id to match, the duplicate check uses type, padded period and
                    ' firm id.
                    Dim sql3 = "select dek_id_deklaracja from Deklaracje
                                where dek_typ = 'VAT7' 
                                and dek_erpid = 2
                                and dek_rm = '" + Strings.Right("0" + m, 2) + rok + "'
                                and dek_frmid = ?"
                    Dim res As OleDbDataReader
                    Dim command3 As OleDbCommand
                    command3 = New OleDbCommand(sql3, conn)
                    command3.Parameters.AddWithValue("@dek_frmid", reader1(3))
                    res = command3.ExecuteReader()

                    If (Not res.HasRows) Then

                        ' Only the VAT7 branch checks the firm limit. Exceeding it ends the whole
                        ' method, which also skips the PIT5, PIT5L and PPE imports for this firm
                        ' and all later firms.
                        If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                            Exit Sub
                        End If

                        Dim sql4 As String = "insert into Deklaracje
                                                        (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                                values('VAT7', 0, 0,?, '" + Strings.Right("0" + m, 2) + rok + "', 
                                                        '" + termin + "', 'Deklaracja VAT7', '', ?, ?,?, 2)"


                        Dim command4 As OleDbCommand
                        command4 = New OleDbCommand(sql4, conn)
                        command4.Parameters.AddWithValue("@dek_frmid", reader1(3))
                        command4.Parameters.AddWithValue("@dek_kwota1", reader2(2))
                        command4.Parameters.AddWithValue("@dek_kwota2", reader2(3))
                        command4.Parameters.AddWithValue("@dek_kwota3", reader2(4))
                        command4.ExecuteNonQuery()
                    End If
                    res.Close()
                End If


                ' Returns one row per partner code (kod) for the month. The constant 0 columns
                ' keep kod at position 5 and the amount at position 2. The filter is on the month
                ' alone because the table is already specific to the year.
                Dim sql3_v2 = "select 0, mie, r53, 0, 0, kod from b5pitm" + Strings.Right(rok, 2) + " where mie =" + m
                Dim command3_v2 As OleDbCommand
                command3_v2 = New OleDbCommand(sql3_v2, conn1)
                Dim reader3_v2 As OleDbDataReader
                reader3_v2 = command3_v2.ExecuteReader()
                If reader3_v2.HasRows Then

                    While (reader3_v2.Read())
                        ' PIT-type entries are due on the 20th of the run month, unlike VAT7 on
                        ' the 25th.
                        Dim termin As String = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) + "-20"
                        ' PIT5 duplicates are matched on the partner's tax number and the period,
                        ' not on dek_frmid.
                        Dim sql3_v3 = "select dek_id_deklaracja from Deklaracje
                                where dek_typ = 'PIT5' 
                                and dek_erpid = 2
                                and dek_rm = '" + Strings.Right("0" + m, 2) + rok + "'
                                and dek_wspolnik_nip = ?"
                        Dim command3_v3 As OleDbCommand
                        command3_v3 = New OleDbCommand(sql3_v3, conn)
                        command3_v3.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v2(5).ToString)
                        Dim reader3_v3 As OleDbDataReader
                        reader3_v3 = command3_v3.ExecuteReader()


                        If (Not reader3_v3.HasRows) Then
                            ' Rows with an empty r53 value are skipped, so only partners that have
                            ' a figure get a PIT5 entry.
                            If reader3_v2(2).ToString() <> "" Then
                                Dim sql4 As String = "insert into Deklaracje
                                                        (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid, dek_wspolnik_nip)
                                                values('PIT5', 0, 0,?, '" + Strings.Right("0" + m, 2) + rok + "', 
                                                        '" + termin + "', 'Deklaracja PIT5', '', ?, 0, 0, 2, ?)"

                                Dim command4 As OleDbCommand
                                command4 = New OleDbCommand(sql4, conn)
                                command4.Parameters.AddWithValue("@dek_frmid", reader1(3))
                                command4.Parameters.AddWithValue("@dek_kwota1", reader3_v2(2))
                                command4.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v2(5).ToString)
                                command4.ExecuteNonQuery()
                            End If
                        End If
                        reader3_v3.Close()

                    End While
                End If

                ' Follows the same pattern as PIT5 but reads the b5pilm table. This query also
                ' returns r47 at position 6.
                Dim sql3_v21 = "select 0, mie, r32, 0, 0, kod, r47 from b5pilm" + Strings.Right(rok, 2) + " where mie =" + m
                Dim command3_v21 As OleDbCommand
                command3_v21 = New OleDbCommand(sql3_v21, conn1)
                Dim reader3_v21 As OleDbDataReader
                reader3_v21 = command3_v21.ExecuteReader()
                If reader3_v21.HasRows Then

                    While (reader3_v21.Read())
                        Dim termin As String = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) + "-20"
                        Dim sql3_v31 = "select dek_id_deklaracja from Deklaracje
                                where dek_typ = 'PIT5L' 
                                and dek_erpid = 2
                                and dek_rm = '" + Strings.Right("0" + m, 2) + rok + "'
                                and dek_wspolnik_nip = ?"
                        Dim command3_v31 As OleDbCommand
                        command3_v31 = New OleDbCommand(sql3_v31, conn)
                        command3_v31.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v21(5).ToString)
                        Dim reader3_v31 As OleDbDataReader
                        reader3_v31 = command3_v31.ExecuteReader()


                        If (Not reader3_v31.HasRows) Then
                            ' The insert here depends on r47 being present, while the amount
                            ' stored is r32 from position 2.
                            If reader3_v21(6).ToString() <> "" Then
                                Dim sql4 As String = "insert into Deklaracje
                                                        (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid, dek_wspolnik_nip)
                                                values('PIT5L', 0, 0,?, '" + Strings.Right("0" + m, 2) + rok + "', 
                                                        '" + termin + "', 'Deklaracja PIT5L', '', ?, 0, 0, 2, ?)"

                                Dim command4 As OleDbCommand
                                command4 = New OleDbCommand(sql4, conn)
                                command4.Parameters.AddWithValue("@dek_frmid", reader1(3))
                                command4.Parameters.AddWithValue("@dek_kwota1", reader3_v21(2))
                                command4.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v21(5).ToString)
                                command4.ExecuteNonQuery()
                            End If
                        End If
                        reader3_v31.Close()

                    End While
                End If

                ' PPE rows come from b5ryzm with the amount in rna. The rest matches the PIT5
                ' branch, including the 20th as due date and matching on the partner tax number.
                Dim sql3_v22 = "select 0, mie, rna, 0, 0, kod from b5ryzm" + Strings.Right(rok, 2) + " where mie =" + m
                Dim command3_v22 As OleDbCommand
                command3_v22 = New OleDbCommand(sql3_v22, conn1)
                Dim reader3_v22 As OleDbDataReader
                reader3_v22 = command3_v22.ExecuteReader()
                If reader3_v22.HasRows Then

                    While (reader3_v22.Read())
                        Dim termin As String = Now.Year.ToString + "-" + Strings.Right("0" + Now.Month.ToString, 2) + "-20"
                        Dim sql3_v32 = "select dek_id_deklaracja from Deklaracje
                                where dek_typ = 'PPE' 
                                and dek_erpid = 2
                                and dek_rm = '" + Strings.Right("0" + m, 2) + rok + "'
                                and dek_wspolnik_nip = ?"
                        Dim command3_v32 As OleDbCommand
                        command3_v32 = New OleDbCommand(sql3_v32, conn)
                        command3_v32.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v22(5).ToString)
                        Dim reader3_v32 As OleDbDataReader
                        reader3_v32 = command3_v32.ExecuteReader()


                        If (Not reader3_v32.HasRows) Then
                            If reader3_v22(2).ToString() <> "" Then
                                Dim sql4 As String = "insert into Deklaracje
                                                        (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid, dek_wspolnik_nip)
                                                values('PPE', 0, 0,?, '" + Strings.Right("0" + m, 2) + rok + "', 
                                                        '" + termin + "', 'Deklaracja PPE', '', ?, 0, 0, 2, ?)"

                                Dim command4 As OleDbCommand
                                command4 = New OleDbCommand(sql4, conn)
                                command4.Parameters.AddWithValue("@dek_frmid", reader1(3))
                                command4.Parameters.AddWithValue("@dek_kwota1", reader3_v22(2))
                                command4.Parameters.AddWithValue("@dek_wspolnik_nip", reader3_v22(5).ToString)
                                command4.ExecuteNonQuery()
                            End If
                        End If
                        reader3_v32.Close()

                    End While
                End If
                ' Closes the firm's dBASE connection before the loop moves on to the next firm.
                conn1.Close()

            End While
        End If
        reader1.Close()
    End Sub

    ''' <summary>
    ''' Restores the form from the tray by showing it maximized and hiding the tray icon.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Visible = True
        Me.WindowState = FormWindowState.Maximized
        Me.NotifyIcon1.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the Platnik database check control so that it fills its panel, and hides the settings
    ''' control.
    ''' </summary>
    Private Sub btnWizardPlatnik_Click(sender As Object, e As EventArgs) Handles btnWizardPlatnik.Click
        Me.Panel_drugi.Visible = True
        Me.Panel_fill.Visible = True
        Me.Ustawienia1.Visible = False
        CheckPlatnikDatabase1.Dock = DockStyle.Fill
        CheckPlatnikDatabase1.BringToFront()
        CheckPlatnikDatabase1.Visible = True
    End Sub

End Class
