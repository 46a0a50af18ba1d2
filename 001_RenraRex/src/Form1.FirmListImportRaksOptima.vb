' Shows a filterable grid of firms from the GeniuszZUAPodatki database and copies last month's tax
' declarations from each active firm's ERP database into the Deklaracje table. ShowFirmList builds
' a status list from the ticked checkboxes and fills the grid through Form1.conn. It then adds a
' tick column and a status-icon column. The two import routines walk the active firms of one ERP
' type: RAKS over Firebird, Comarch ERP Optima over OleDb. For each firm they read the previous
' month's declarations and insert those not yet stored. Before each insert they call
' NumberOfFirmsUsed and stop the whole import once the firm count exceeds MAX_NUMBER_OF_FIRMS.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Ksef.Invoices.Services
Imports Ksef.Invoices.Parsers
Imports System.Data.OleDb
Imports GeniuszKsef.DbMigrations.Lib
Imports Microsoft.Extensions.DependencyInjection
Imports TelbezaLicensingLibrary2
Imports FirebirdSql.Data.FirebirdClient
Imports ApiCKSeF = Ksef.Invoices.ApiClient.Cksef

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the firm grid from scratch on each call, using the status checkboxes and the name
    ''' and NIP text boxes as filters.
    ''' </summary>
    Sub ShowFirmList()

        Try
            Dim filtr As String = ""

            Dim ListaFiltr As New List(Of String)


            ' The Tag of each ticked checkbox is a status number that goes straight into the IN
            ' list. For example, ticked tags 1 and 0 give "1,0", so the query keeps statuses 1 and
            ' 0.
            For Each chk As Guna.UI2.WinForms.Guna2CustomCheckBox In Kontrahenci1.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox).Where(Function(c) c.Checked = True)
                ListaFiltr.Add(chk.Tag.ToString())
            Next

            ' With no box ticked the list holds NULL, which matches no status.
            If ListaFiltr.Count = 0 Then
                filtr = "NULL"
            ElseIf ListaFiltr.Count = 1 Then
                filtr = ListaFiltr(0)
            Else
                filtr = String.Join(",", ListaFiltr)
            End If

            ' Columns are cleared before rebinding so that the tick and icon columns added by an
            ' earlier call do not pile up and shift the indexes used below.
            Kontrahenci1.dgvListaFirm.Columns.Clear()

            ' The two "?" marks are positional OleDb parameters, filled in the order name, then
            ' NIP. An empty text box gives like '%%', which leaves that filter open.
            Dim sqlFirm As String = "select frm_wpisid, frm_status as Aktywna, frm_akronim as Nazwa, 
                frm_nip as NIP, p.pl_typ 'Baza Płatnika', frm_typ_erp as 'Typ ERP', frm_baza_erp_nazwa as 'Baza ERP',
                frm_mail_glowny as Email, frm_tel_glowny as Telefon, frm_KSEF_system as system, frm_KSEF_token as Token,
                frm_KSEF_auth_type as Autoryzacja, frm_bazaplatnik_id, p.pl_typ, p.pl_nazwa, frm_id_platnik_w_bazie, frm_id_erp_bazy_konf, s.sqls_typ, s.sqls_nazwa
                from [GeniuszZUAPodatki].dbo.Firmy
				left join [GeniuszZUAPodatki].dbo.BazyPlatnik p 
				on frm_bazaplatnik_id = p.pl_id
				left join [GeniuszZUAPodatki].dbo.SQLServers s
				on frm_id_erp_bazy_konf = s.sqls_id
                where frm_status in (" & filtr & ") 
                and frm_akronim like '%' + ? + '%'
                and frm_NIP like '%' + ? + '%'"


            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim dt As New DataTable
            cmd.Connection = Form1.conn
            cmd.CommandText = sqlFirm
            cmd.Parameters.AddWithValue("@akronim", Kontrahenci1.txtKontrahent.Text)
            cmd.Parameters.AddWithValue("@nip", Kontrahenci1.txtNIP.Text)
            da.SelectCommand = cmd
            da.Fill(dt)
            Kontrahenci1.dgvListaFirm.DataSource = dt


            Dim chkBx As New DataGridViewCheckBoxColumn()
            chkBx.HeaderText = "Zazn."

            ' With these values, the tick cell holds the string "1" when checked and "0" when not.
            chkBx.FalseValue = "0"
            chkBx.TrueValue = "1"


            ' Inserting at 0 and then at 3 shifts every query column. Query column k ends up at
            ' index k+1 if it was Aktywna or earlier, and at k+2 after that, so Nazwa becomes
            ' index 4.
            Kontrahenci1.dgvListaFirm.Columns.Insert(0, chkBx)

            Dim cImg As New DataGridViewImageColumn
            cImg.Name = "Aktywny"
            Kontrahenci1.dgvListaFirm.Columns.Insert(3, cImg)

            Kontrahenci1.dgvListaFirm.Columns(0).Width = 50
            ' Index 1 is frm_wpisid and index 2 is the raw frm_status. The status is shown instead
            ' as an icon in column 3.
            Kontrahenci1.dgvListaFirm.Columns(1).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(2).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(3).Width = 70
            Kontrahenci1.dgvListaFirm.Columns(4).Width = 200
            ' Columns 4 to 8 (name through e-mail) are locked. The tick column and the later
            ' columns stay editable.
            Kontrahenci1.dgvListaFirm.Columns(4).ReadOnly = True


            Kontrahenci1.dgvListaFirm.Columns(5).ReadOnly = True
            Kontrahenci1.dgvListaFirm.Columns(6).ReadOnly = True
            Kontrahenci1.dgvListaFirm.Columns(7).ReadOnly = True
            Kontrahenci1.dgvListaFirm.Columns(8).ReadOnly = True

            Kontrahenci1.dgvListaFirm.Columns(5).Width = 100
            Kontrahenci1.dgvListaFirm.Columns(6).Width = 80
            Kontrahenci1.dgvListaFirm.Columns(7).Width = 150
            Kontrahenci1.dgvListaFirm.Columns(8).Width = 200
            Kontrahenci1.dgvListaFirm.Columns(9).Width = 180
            Kontrahenci1.dgvListaFirm.Columns(10).Width = 100
            ' Counted after the two inserts, index 14 is the second pl_typ column of the query,
            ' and the indexes after it are the join keys and server details.
            Kontrahenci1.dgvListaFirm.Columns(14).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(15).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(16).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(17).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(18).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(19).Visible = False
            Kontrahenci1.dgvListaFirm.Columns(20).Visible = False

            ' Row has no declared type, so Cells is reached by late binding. Status 0, 1, -1 and
            ' -100 each get their own icon, and any other value leaves the icon cell empty.
            For Each Row In Kontrahenci1.dgvListaFirm.Rows
                If Row.cells(2).value = 0 Then
                    Row.Cells(3).Value = My.Resources.question20y
                ElseIf Row.cells(2).value = 1 Then
                    Row.Cells(3).Value = My.Resources.yes20g
                ElseIf Row.cells(2).value = -1 Then
                    Row.Cells(3).Value = My.Resources.no20r
                ElseIf Row.cells(2).value = -100 Then                      'usunięta
                    Row.Cells(3).Value = My.Resources.dele20
                End If
            Next

        Catch ex As Exception
            ' Any failure, including one midway through the column setup, only shows the message
            ' and can leave the grid partly configured.
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Switches the main area to the firm list and reloads it each time the button is pressed.
    ''' </summary>
    Private Sub btnWizardKontrahent_Click(sender As Object, e As EventArgs) Handles btnWizardKontrahent.Click



        Panel_drugi.Visible = False
        Panel_fill.Visible = True

        Kontrahenci1.Dock = DockStyle.Fill
        Kontrahenci1.BringToFront()
        Kontrahenci1.Visible = True
        ShowFirmList()

    End Sub

    Private Sub btnHistoria_Click(sender As Object, e As EventArgs) Handles btnHistoria.Click

        ' The history view opens only once the main database checkbox in CheckSystemControl1 is
        ' ticked.
        If CheckSystemControl1.chkBazaGlowna.Checked = True Then

            Panel_drugi.Visible = False
            Panel_fill.Visible = True

            MainMessagesSentList1.Dock = DockStyle.Fill
            MainMessagesSentList1.BringToFront()
            MainMessagesSentList1.Visible = True

            ShowPowiadomieniaList()

        Else
            MsgBox("Najpierw skonnfiguruj program")
        End If

    End Sub

    ''' <summary>
    ''' Imports the previous month's RAKS declarations for every active RAKS firm. Declarations
    ''' already stored are skipped through the dek_erpid = 5 check.
    ''' </summary>
    Sub get_new_deklaracje_RAKS()

        Dim Rok As String
        Dim Miesiac As String = Now.Month
        Dim kwota As Double


        ' Miesiac is a String holding the month number. In January the period becomes December of
        ' last year; otherwise it is last month of this year.
        If Miesiac = 1 Then
            Rok = Now.Year - 1
            Miesiac = "12"
        Else
            Rok = Now.Year
            Miesiac = Now.Month - 1
        End If

        ' Pads the month to two digits: "2" becomes "02", and "12" becomes "012", whose last two
        ' characters are "12".
        Miesiac = Microsoft.VisualBasic.Right("0" & Miesiac, 2)
        Dim sql_firmy As String
        ' The loop reads this row by position: 0 connection string tail, 3 NIP, 5 frm_wpisid, 6
        ' ERP database name, 7 server name.
        sql_firmy = "select ss.sqls_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa, ss.sqls_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'RAKS'
            and frm_status = 1"

        Dim cmd_firmy As OleDbCommand
        cmd_firmy = New OleDbCommand(sql_firmy, Form1.conn)
        Dim rdr_firmy As OleDbDataReader
        rdr_firmy = cmd_firmy.ExecuteReader()


        If rdr_firmy.HasRows = False Then

        Else

            While rdr_firmy.Read

                ' The server name becomes the Data Source and the ERP database name the Initial
                ' Catalog. The rest of the stored connection string is appended after them.
                Dim myConnString1 As String = "Data Source=" & rdr_firmy(7) & "; Initial Catalog=" & rdr_firmy(6) & "; " & rdr_firmy(0).ToString
                Dim CheckSystem As FbConnection = New FirebirdSql.Data.FirebirdClient.FbConnection(myConnString1)
                CheckSystem.Open()

                Dim sqlNew As String
                Dim db As FbCommand
                Dim ds As FbDataReader

                ' DATA_DEKLARACJI is matched as text: the year in its first four characters and
                ' the month at characters six and seven, as in a year-02-day value when Miesiac is
                ' "02". The NIP parameter limits the rows to this firm.
                sqlNew = "SELECT rd.id, rd.DATA_DEKLARACJI, rdef.NAZWA , rd.PODATEK, rd.nip   
                    FROM R3_DEKLARACJE rd, R3_DEFINICJE_DEKLARACJI rdef
                    WHERE rd.ID_DEFINICJI_DEKLARACJI =rdef.ID
                    AND left(rd.DATA_DEKLARACJI,4) = '" & Rok & "'
                    AND SUBSTRING(rd.DATA_DEKLARACJI FROM 6 FOR 2) = '" & Miesiac & "'
                    AND nip = @nip"

                db = New FbCommand(sqlNew, CheckSystem)
                db.Parameters.AddWithValue("@nip", rdr_firmy(3).ToString)
                ds = db.ExecuteReader

                If ds.HasRows = False Then

                Else
                    Do While ds.Read

                        Dim TerminZ As String
                        ' The due date uses the month of the run, not of the declaration. Run in
                        ' March for February, it gives the 25th of March for VAT-7 and the 20th
                        ' for any other declaration.
                        If ds(2).ToString = "VAT-7" Then
                            TerminZ = Now.Year.ToString & "-" & Microsoft.VisualBasic.Right("0" & Now.Month.ToString, 2) & "-25"
                        Else
                            TerminZ = Now.Year.ToString & "-" & Microsoft.VisualBasic.Right("0" & Now.Month.ToString, 2) & "-20"
                        End If

                        ' An empty PODATEK is stored as 0; otherwise the value is converted to
                        ' Double.
                        If ds(3).ToString = "" Then kwota = 0 Else kwota = ds(3)

                        Dim sql3 As String
                        ' This skips declarations already copied, so rerunning the import does not
                        ' duplicate them. dek_erpid keeps RAKS ids apart from Optima ids that have
                        ' the same number, and dek_frmid those of other firms' databases.
                        sql3 = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje                                
                                where dek_erpid = 5
                                and dek_id_deklaracja = " & ds(0).ToString & "
                                and dek_frmid = ?"


                        Dim cmd3 As OleDbCommand
                        cmd3 = New OleDbCommand(sql3, conn)
                        cmd3.Parameters.AddWithValue("@dek_frmid", rdr_firmy(5))
                        Dim rdr3 As OleDbDataReader
                        rdr3 = cmd3.ExecuteReader()


                        If rdr3.HasRows = False Then

                            ' The count covers firms already stored for this period. Once it
                            ' exceeds MAX_NUMBER_OF_FIRMS, Exit Sub ends the whole import, so the
                            ' remaining declarations and firms are not processed.
                            If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                Exit Sub

                            Else

                                Dim sql2 As String
                                ' dek_rm is month followed by year ("02" then the year), the same
                                ' form NumberOfFirmsUsed looks for. Replacing "," with "." turns
                                ' an amount such as 1234,5 from a comma-decimal culture into the
                                ' SQL literal 1234.5.
                                sql2 = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                values(?, " & ds(0).ToString & ", 0," & rdr_firmy(5).ToString & ", '" & Miesiac & Rok & "', 
                                '" & TerminZ & "', ?, ?, " & kwota.ToString.Replace(",", ".") & ", 0, 0, 5)"

                                Dim cmd2 As OleDbCommand
                                cmd2 = New OleDbCommand(sql2, conn)
                                ' The positional order here must be typ, nazpdm, nrrach, matching
                                ' the "?" marks. "VAT-7" is stored as "VAT7", the same name the
                                ' Optima import writes. RAKS gives no bank account number.
                                cmd2.Parameters.AddWithValue("@typ", ds(2).ToString.Replace("-", ""))
                                cmd2.Parameters.AddWithValue("@nazpdm", "Deklaracja " & ds(2).ToString.Replace("-", ""))
                                cmd2.Parameters.AddWithValue("@nrrach", "")
                                cmd2.ExecuteNonQuery()

                            End If


                        End If
                        ' The duplicate-check reader is closed on every declaration, whether or
                        ' not an insert happened.
                        rdr3.Close()

                    Loop

                End If

                ds.Close()
                CheckSystem.Close()

            End While
        End If
        rdr_firmy.Close()

    End Sub

    ''' <summary>
    ''' Returns 0 when the main database is not configured, which never stops an import. Otherwise
    ''' it counts the distinct firms in Deklaracje whose dek_rm is the previous month, written as
    ''' month then year.
    ''' </summary>
    Public Function NumberOfFirmsUsed() As Integer

        If CheckSystemControl1.chkBazaGlowna.Checked = False Then Return 0

        Dim Rok As String
        Dim Miesiac As String = Now.Month

        If Miesiac = 1 Then
            Rok = Now.Year - 1
            Miesiac = "12"
        Else
            Rok = Now.Year
            Miesiac = Now.Month - 1
        End If

        Miesiac = Microsoft.VisualBasic.Right("0" & Miesiac, 2)

        Dim sql As String
        sql = "select count(distinct(dek_frmid)) from deklaracje   
            where dek_rm = '" & Miesiac & Rok & "'"

        Dim cmd As OleDbCommand
        cmd = New OleDbCommand(sql, conn)
        Dim Rdr As OleDbDataReader
        Rdr = cmd.ExecuteReader()

        ' A count query always returns one row, so the Read branch is the one taken. Rdr(0) is
        ' converted to Integer on return.
        If Rdr.HasRows = False Then
            Return 0
        Else
            Rdr.Read()
            Return Rdr(0)
        End If

    End Function


    ''' <summary>
    ''' Imports the previous month's Optima declarations for every active Optima firm. The structure
    ''' matches the RAKS import, but the source is read through OleDb and rows are stored with
    ''' dek_erpid 1.
    ''' </summary>
    Sub get_new_deklaracje_Optima()

        Dim Rok As String
        Dim Miesiac As String = Now.Month
        Dim Typ_Deklaracji As Integer

        If Miesiac = 1 Then
            Rok = Now.Year - 1
            Miesiac = "12"
        Else
            Rok = Now.Year
            Miesiac = Now.Month - 1
        End If

        Miesiac = Microsoft.VisualBasic.Right("0" & Miesiac, 2)
        Dim sql_firmy As String
        sql_firmy = "select ss.sqls_connectionstring, frm_id_platnik_w_bazie, frm_akronim, frm_nip, frm_mail_glowny, frm_wpisid, f.frm_baza_erp_nazwa, ss.sqls_nazwa
            from [GeniuszZUAPodatki].dbo.Firmy f, [GeniuszZUAPodatki].dbo.SQLServers ss
            where f.frm_id_erp_bazy_konf = ss.sqls_id
			and f.frm_typ_erp = 'Comarch ERP Optima'
            and frm_status = 1"

        Dim cmd_firmy As OleDbCommand
        cmd_firmy = New OleDbCommand(sql_firmy, Form1.conn)
        Dim rdr_firmy As OleDbDataReader
        rdr_firmy = cmd_firmy.ExecuteReader()


        If rdr_firmy.HasRows = False Then

        Else

            While rdr_firmy.Read

                ' The stored connection string tail must supply everything OleDbConnection needs
                ' beyond the server and database names.
                Dim myConnString1 As String = "Data Source=" & rdr_firmy(7) & "; Initial Catalog=" & rdr_firmy(6) & "; " & rdr_firmy(0).ToString
                Dim CheckSystem As OleDbConnection = New OleDbConnection(myConnString1)
                CheckSystem.Open()

                Dim sqlNew As String
                Dim db As OleDbCommand
                Dim ds As OleDbDataReader

                ' DkN_RokMiesiac holds year then month, the reverse of dek_rm. There is no NIP
                ' filter, so every declaration of the period in this database is read. Codes 5, 11
                ' and 18 are excluded; a code missing from CASE yields a null Typ. Reader
                ' positions: 0 id, 2 type code, 3 name, 5 DkN_Kwota, 6 element 15200 value, 9 bank
                ' account.
                sqlNew = "SELECT DkN_DkNID,DkN_RokMiesiac, dkn_typdeklar,
                        case DkN_TypDeklar when 1 then 'VAT7' when 2 then 'PIT5' when 3 then 'PIT4' 
                        when 4 then 'PPE' when 12 then 'PIT5L' when 8 then 'CIT8' 
                        when 41 then 'PIT5' when 42 then 'PIT5L' when 120 then 'DRA'
                        end as 'Typ', 
                        DkN_Numer, DkN_Kwota, DE1.DkE_WartoscL, convert(varchar,BZ.BZd_Termin, 23) as 'BZd_Termin', 
                            DE.DkE_WartoscTekst AS DeklaracjaNIP,BZd_RachunekNr
	                        FROM [CDN].[DeklNag] AS DN
		                        LEFT JOIN [CDN].[DeklElem] AS DE  ON DE.DkE_DkNID = DN.DkN_DkNID AND DE.DkE_Numer = 1101
		                        LEFT JOIN [CDN].[DeklElem] AS DE1 ON DE1.DkE_DkNID = DN.DkN_DkNID AND DE1.DkE_Numer = 15200
		                        LEFT JOIN [CDN].[BnkZdarzenia] AS BZ  ON BZ.BZd_DokumentID = DN.DkN_DkNID AND BZ.BZd_DokumentTyp = 6
	
                         WHERE DkN_TypDeklar <>5
                         and DkN_TypDeklar <>11
                         and DkN_TypDeklar <>18
						 and DkN_RokMiesiac = '" & Rok & Miesiac & "' "

                db = New OleDbCommand(sqlNew, CheckSystem)
                ds = db.ExecuteReader



                Dim sql_ust As String
                ' This is read again for each firm. A value of "1" raises the threshold to 121 so
                ' code 120 (DRA) is imported. With no setting row, the threshold is 120, as for "0".
                sql_ust = "select ust_wartosc from ustawienia where ust_typ = 501"

                Dim cmd_ust As OleDbCommand
                cmd_ust = New OleDbCommand(sql_ust, Form1.conn)
                Dim rdr_ust As OleDbDataReader
                rdr_ust = cmd_ust.ExecuteReader()
                If rdr_ust.HasRows = True Then
                    rdr_ust.Read()
                    If rdr_ust(0) = "1" Then
                        Typ_Deklaracji = 121
                    Else
                        Typ_Deklaracji = 120
                    End If
                Else
                    Typ_Deklaracji = 120
                End If
                rdr_ust.Close()


                If ds.HasRows() = False Then

                Else

                    Do While ds.Read


                        ' Codes 121 and above never pass whichever threshold applies.
                        If ds(2) < Typ_Deklaracji Then

                            Dim TerminZ As String
                            If ds(3).ToString = "VAT7" Then
                                TerminZ = Now.Year.ToString & "-" & Microsoft.VisualBasic.Right("0" & Now.Month.ToString, 2) & "-25"
                            Else
                                TerminZ = Now.Year.ToString & "-" & Microsoft.VisualBasic.Right("0" & Now.Month.ToString, 2) & "-20"
                            End If

                            Dim kwota1, kwota2 As Double
                            ' DkN_Kwota goes to kwota1 and element 15200 to kwota2. Each is
                            ' converted from its text form using the current culture.
                            If ds(5).ToString = "" Then kwota1 = 0 Else kwota1 = ds(5).ToString
                            If ds(6).ToString = "" Then kwota2 = 0 Else kwota2 = ds(6).ToString


                            Dim sql3 As String
                            ' The same duplicate check as in the RAKS import, but under dek_erpid
                            ' 1, so Optima and RAKS rows with equal ids stay apart.
                            sql3 = "select dek_id_deklaracja, dek_typ, dek_kwota1 from Deklaracje
                                where dek_erpid = 1                                
                                and dek_id_deklaracja = " & ds(0).ToString & "
                                and dek_frmid = ?"


                            Dim cmd3 As OleDbCommand
                            cmd3 = New OleDbCommand(sql3, conn)
                            cmd3.Parameters.AddWithValue("@dek_frmid", rdr_firmy(5))
                            Dim rdr3 As OleDbDataReader
                            rdr3 = cmd3.ExecuteReader()


                            If rdr3.HasRows = False Then

                                ' Same limit check as in the RAKS import: Exit Sub abandons all
                                ' remaining firms.
                                If MAX_NUMBER_OF_FIRMS < NumberOfFirmsUsed() Then
                                    Exit Sub

                                Else

                                    Dim sql2 As String
                                    ' Both amounts are written as literals with "," turned into
                                    ' ".", while dek_kwota3 is always 0 and dek_erpid 1 marks
                                    ' Optima.
                                    sql2 = "insert into Deklaracje
                                (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                                dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                                values(?, " & ds(0).ToString & ", 0," & rdr_firmy(5).ToString & ", '" & Miesiac & Rok & "', 
                                '" & TerminZ & "', ?, ?, " & kwota1.ToString.Replace(",", ".") & ", " & kwota2.ToString.Replace(",", ".") & ", 0, 1)"

                                    Dim cmd2 As OleDbCommand
                                    cmd2 = New OleDbCommand(sql2, conn)
                                    cmd2.Parameters.AddWithValue("@typ", ds(3).ToString)
                                    cmd2.Parameters.AddWithValue("@nazpdm", "Deklaracja " & ds(3).ToString)
                                    ' The account number comes from the bank event joined on
                                    ' document type 6. It is empty when no such event exists.
                                    cmd2.Parameters.AddWithValue("@nrrach", ds(9).ToString)
                                    cmd2.ExecuteNonQuery()

                                End If


                            End If
                            rdr3.Close()

                        End If

                    Loop

                End If

                ' The Optima reader and connection are closed per firm before the next firm row is
                ' read.
                ds.Close()
                CheckSystem.Close()

            End While
        End If
        rdr_firmy.Close()

    End Sub

End Class
