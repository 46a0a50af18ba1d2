''' <summary>
''' Manages the firm (contractor) list grid: the user ticks rows, then saves contact and KSeF
''' fields, sets status to -1 or 1, changes filters, or opens the add and edit panels. Each save
''' loop acts on rows whose column 0 flag is 1 and updates Firmy through the shared Form1.conn,
''' matching on the id in column 1. It clears each flag after its update and then rebuilds the grid
''' with Form1.ShowFirmList. Editing fills Kontrahenci_edit1 from the current row, then loads
''' payroll-base names, payroll records from a second database whose connection string is stored in
''' BazyPlatnik, and SQL server names for the ERP type. Every update statement skips firms whose
''' status is -100.
''' </summary>
Public Class KONTRAHENCI

    '---------------------------------------------------------------------------------------------
    '-----------------------------------LISTA FIRM/DZIALOW------------------------------------
    '---------------------------------------------------------------------------------------------



    Private Sub dgvListaFirm_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaFirm.CellEndEdit
        ' Typing in the e-mail (9) or phone (10) cell ticks the selection flag in column 0, so
        ' that row is included in the next save. An edit of any other column leaves the flag.
        If (e.ColumnIndex = 9 Or e.ColumnIndex = 10) And (dgvListaFirm.CurrentRow.Cells(9).Value.ToString <> "" Or dgvListaFirm.CurrentRow.Cells(10).Value.ToString <> "") Then
            dgvListaFirm.CurrentRow.Cells(0).Value = 1
        End If

    End Sub

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        ' Rows are typed Object, so cells and value are bound late. A blank flag cell compares as
        ' not equal to 1, so unticked and empty rows are skipped.
        For Each rowBaza As Object In dgvListaFirm.Rows
            If rowBaza.cells(0).value = 1 Then

                Dim SqlExp As String = "update Firmy set 
                frm_mail_glowny =?,
                frm_tel_glowny =?,
                frm_ksef_system = ?,
                frm_ksef_token=?,
                frm_ksef_auth_type = 'onip',
                frm_status = 1
                        where frm_status <>-100
                        and frm_wpisid = ?"

                ' Reuses the application-wide connection, which must already be open when the
                ' button is clicked.
                Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
                SqlCmd1.Parameters.AddWithValue("@mail", rowBaza.cells(9).value.ToString)
                SqlCmd1.Parameters.AddWithValue("@tel", rowBaza.cells(10).value.ToString)
                SqlCmd1.Parameters.AddWithValue("@system", rowBaza.cells(11).value.ToString)
                SqlCmd1.Parameters.AddWithValue("@token", rowBaza.cells(12).value.ToString)
                SqlCmd1.Parameters.AddWithValue("@wpisid", rowBaza.cells(1).value.ToString)
                SqlCmd1.ExecuteNonQuery()
                ' The flag is cleared only after a successful update. If ExecuteNonQuery throws,
                ' the loop stops and the remaining rows keep their ticks.
                rowBaza.cells(0).value = 0

            End If

        Next

        ' Rebuilding the list reloads the saved values. The wizard button is also hidden and the
        ' info label is replaced.
        Form1.ShowFirmList()
        Form1.btnWizardKontrahent.Visible = False
        Form1.lblInfoConfig.Text = "Wysyłanie powiadomień nigdy nie było tak proste!"
    End Sub


    ''' <summary>
    ''' Sets status -1 on every ticked firm. It follows the same tick, update and untick pattern as
    ''' the save button but touches only frm_status.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        For Each rowBaza As Object In dgvListaFirm.Rows
            If rowBaza.cells(0).value = 1 Then

                Dim SqlExp As String = "update Firmy set 
                frm_status = -1
                        where frm_status <> -100
                        and frm_wpisid = ?"

                Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
                SqlCmd1.Parameters.AddWithValue("@wpisid", rowBaza.cells(1).value.ToString)
                SqlCmd1.ExecuteNonQuery()

                rowBaza.cells(0).value = 0

            End If

        Next

        Form1.ShowFirmList()

    End Sub

    ''' <summary>
    ''' Sets the ticked firms back to status 1, which reverses the -1 set by Guna2Button1.
    ''' </summary>
    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles Guna2Button2.Click
        For Each rowBaza As Object In dgvListaFirm.Rows
            If rowBaza.cells(0).value = 1 Then

                Dim SqlExp As String = "update Firmy set 
                frm_status = 1
                        where frm_status <> -100
                        and frm_wpisid = ?"

                Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
                SqlCmd1.Parameters.AddWithValue("@wpisid", rowBaza.cells(1).value.ToString)
                SqlCmd1.ExecuteNonQuery()

                rowBaza.cells(0).value = 0

            End If

        Next


        Form1.ShowFirmList()

    End Sub


    'FILTRY STATUSU FIRMY
    Private Sub chkActive_Click(sender As Object, e As EventArgs) Handles chkActive.Click
        ' All four status checkboxes and the filter button share this one action: rebuilding the
        ' grid through Form1.ShowFirmList.
        Form1.ShowFirmList()
    End Sub

    Private Sub chkNew_Click(sender As Object, e As EventArgs) Handles chkNew.Click
        Form1.ShowFirmList()
    End Sub

    Private Sub chkNotActive_Click(sender As Object, e As EventArgs) Handles chkNotActive.Click
        Form1.ShowFirmList()
    End Sub

    Private Sub chkDeleted_Click(sender As Object, e As EventArgs) Handles chkDeleted.Click
        Form1.ShowFirmList()
    End Sub

    Private Sub btnFiltruj_Click(sender As Object, e As EventArgs) Handles btnFiltruj.Click
        Form1.ShowFirmList()
    End Sub



    ''' <summary>
    ''' Column 12 holds the KSeF token and is shown as asterisks of the same length, so a
    ''' 6-character token displays as ******. Only the formatted display value changes. The cell's
    ''' Value keeps the real token, which is why the edit panel can read Cells(12) directly; the raw
    ''' value is also copied into the row's Tag.
    ''' </summary>
    Private Sub dgvListaFirm_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvListaFirm.CellFormatting
        If dgvListaFirm.Columns(e.ColumnIndex).Index = 12 AndAlso e.Value IsNot Nothing Then
            dgvListaFirm.Rows(e.RowIndex).Tag = e.Value
            e.Value = New String("*"c, e.Value.ToString().Length)
        End If
    End Sub

    ''' <summary>
    ''' Fills the edit panel from the current row. Any exception along the way, such as a cell
    ''' holding Nothing whose ToString fails or a failed query, hides the panel again rather than
    ''' leaving it half-filled. DBNull cells turn into empty strings.
    ''' </summary>
    Private Sub btnEditKontrahent_Click(sender As Object, e As EventArgs) Handles btnEditKontrahent.Click
        Try
            Kontrahenci_edit1.Visible = True

            Kontrahenci_edit1.txtNazwa.Text = dgvListaFirm.CurrentRow.Cells(4).Value.ToString
            Kontrahenci_edit1.txtNIP.Text = dgvListaFirm.CurrentRow.Cells(5).Value.ToString
            Kontrahenci_edit1.txtEmail.Text = dgvListaFirm.CurrentRow.Cells(9).Value.ToString
            Kontrahenci_edit1.txtTelefon.Text = dgvListaFirm.CurrentRow.Cells(10).Value.ToString

            Kontrahenci_edit1.lblIDBazaPlatnik.Text = dgvListaFirm.CurrentRow.Cells(14).Value.ToString
            Kontrahenci_edit1.txtTypBazyPlatnik.Text = dgvListaFirm.CurrentRow.Cells(15).Value.ToString
            Kontrahenci_edit1.lblBazaPlatnik.Text = dgvListaFirm.CurrentRow.Cells(17).Value.ToString

            ' Lists the payroll-base names whose type matches column 6. The firm's own base name
            ' from column 16 is then put in the text.
            Dim SqlExp As String = "select pl_nazwa from BazyPlatnik
            where pl_status <> -100
            and pl_typ = ?"
            Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
            SqlCmd1.Parameters.AddWithValue("@typ", dgvListaFirm.CurrentRow.Cells(6).Value.ToString)

            Dim dataReader As OleDb.OleDbDataReader = SqlCmd1.ExecuteReader()

            Kontrahenci_edit1.txtPlatnikBazaNazwa.Items.Clear()
            If dataReader.HasRows = True Then
                While dataReader.Read()
                    Kontrahenci_edit1.txtPlatnikBazaNazwa.Items.Add(dataReader(0).ToString)
                End While
            End If
            ' The reader is closed before the next command runs on the same shared connection.
            dataReader.Close()
            Kontrahenci_edit1.txtPlatnikBazaNazwa.Text = dgvListaFirm.CurrentRow.Cells(16).Value.ToString

            'KONTRAHENT BAZA PLATNIK

            FillComboboxPLATNIK()

            ' Column 18 is the ERP database id and column 7 is the ERP type. Together they decide
            ' whether servers are queried at all.
            Kontrahenci_edit1.lblIDBazaERP.Text = dgvListaFirm.CurrentRow.Cells(18).Value.ToString
            ' The list allows only its own items, so an empty type would keep the last firm's choice.
            Kontrahenci_edit1.txtTypBazyERP.SelectedIndex = -1
            Kontrahenci_edit1.txtTypBazyERP.Text = dgvListaFirm.CurrentRow.Cells(7).Value.ToString

            ' The manual type "RĘCZNY" needs no server lookup. The server list gets that single
            ' item, and both the server and database fields show the same marker.
            If Kontrahenci_edit1.txtTypBazyERP.Text = "RĘCZNY" Then
                Kontrahenci_edit1.txtNazwaSerweraERP.Items.Clear()
                Kontrahenci_edit1.txtNazwaSerweraERP.Items.Add("RĘCZNY")
                Kontrahenci_edit1.txtNazwaSerweraERP.Text = "RĘCZNY"
                Kontrahenci_edit1.txtBazaERPNazwa.Text = "RĘCZNY"
            Else
                ' Lists the server names for the type in column 19, then shows the firm's server
                ' from column 20 and its database name from column 8.
                Dim SqlExpERP As String = "select sqls_nazwa from SQLServers
            where sqls_status <> -100
            and sqls_typ = ?"
                Dim SqlCmdERP As New OleDb.OleDbCommand(SqlExpERP, Form1.conn)
                SqlCmdERP.Parameters.AddWithValue("@typ", dgvListaFirm.CurrentRow.Cells(19).Value.ToString)

                Dim dataReaderERP As OleDb.OleDbDataReader = SqlCmdERP.ExecuteReader()

                Kontrahenci_edit1.txtNazwaSerweraERP.Items.Clear()
                If dataReaderERP.HasRows = True Then
                    While dataReaderERP.Read()
                        Kontrahenci_edit1.txtNazwaSerweraERP.Items.Add(dataReaderERP(0).ToString)
                    End While
                End If
                dataReaderERP.Close()
                Kontrahenci_edit1.txtNazwaSerweraERP.Text = dgvListaFirm.CurrentRow.Cells(20).Value.ToString
                Kontrahenci_edit1.txtBazaERPNazwa.Text = dgvListaFirm.CurrentRow.Cells(8).Value.ToString

            End If

            Kontrahenci_edit1.txtSystem.Text = dgvListaFirm.CurrentRow.Cells(11).Value.ToString
            ' This reads the unmasked token from the cell Value, not the asterisks shown in the
            ' grid.
            Kontrahenci_edit1.txtToken.Text = dgvListaFirm.CurrentRow.Cells(12).Value.ToString

        Catch ex As Exception
            Kontrahenci_edit1.Visible = False

        End Try


    End Sub

    Private Sub dgvListaFirm_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaFirm.CellDoubleClick
        ' The edit handler ignores e and reads CurrentRow, which the click on the cell has already
        ' moved to the double-clicked row.
        btnEditKontrahent_Click(Me, e)

    End Sub


    ''' <summary>
    ''' Needs lblIDBazaPlatnik to be set first. It reads that base's connection string, opens a
    ''' separate connection and lists every PLATNIK record as a DictionaryEntry of short name and
    ''' id, shown by its key.
    ''' </summary>
    Public Sub FillComboboxPLATNIK()

        Kontrahenci_edit1.txtBazaPlatnik.Items.Clear()

        ' With no base id, the list simply stays empty.
        If Kontrahenci_edit1.lblIDBazaPlatnik.Text <> "" Then
            Dim SqlExp As String = "select pl_connectionstring from BazyPlatnik
                where pl_id = ?"

            Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
            SqlCmd1.Parameters.AddWithValue("@id", Kontrahenci_edit1.lblIDBazaPlatnik.Text)
            Dim dataReaderConn As OleDb.OleDbDataReader = SqlCmd1.ExecuteReader()

            If dataReaderConn.HasRows = True Then

                dataReaderConn.Read()
                ' The stored connection string is used as is to open a second OleDb connection,
                ' distinct from Form1.conn.
                Dim connPLATNIK As New OleDb.OleDbConnection(dataReaderConn(0).ToString)
                connPLATNIK.Open()

                Dim SqlExpPLATNIK As String = "select NAZWASKR , id from PLATNIK"
                Dim SqlCmdPLATNIK As New OleDb.OleDbCommand(SqlExpPLATNIK, connPLATNIK)
                Dim dataReaderPLATNIK As OleDb.OleDbDataReader = SqlCmdPLATNIK.ExecuteReader()
                Kontrahenci_edit1.txtBazaPlatnik.DisplayMember = "key"
                Kontrahenci_edit1.txtBazaPlatnik.ValueMember = "value"

                If dataReaderPLATNIK.HasRows = True Then
                    While dataReaderPLATNIK.Read()
                        Kontrahenci_edit1.txtBazaPlatnik.Items.Add(New DictionaryEntry(dataReaderPLATNIK(0).ToString, dataReaderPLATNIK(1)))
                    End While
                End If

                ' Column 17 holds the id of the firm's linked payroll record. Its short name
                ' becomes the combobox text.
                Dim SqlExpPLATNIK2 As String = "select NAZWASKR from PLATNIK where id = ?"
                Dim SqlCmdPLATNIK2 As New OleDb.OleDbCommand(SqlExpPLATNIK2, connPLATNIK)
                SqlCmdPLATNIK2.Parameters.AddWithValue("@id", dgvListaFirm.CurrentRow.Cells(17).Value.ToString)
                Dim dataReaderPLATNIK2 As OleDb.OleDbDataReader = SqlCmdPLATNIK2.ExecuteReader()
                ' With no linked payroll record the name stays empty.
                If dataReaderPLATNIK2.Read() Then
                    Kontrahenci_edit1.txtBazaPlatnik.Text = dataReaderPLATNIK2(0).ToString
                End If

                ' Closing this connection also ends the two PLATNIK readers opened on it.
                connPLATNIK.Close()
            End If
            ' When the id matches no BazyPlatnik row, nothing is loaded and the list stays
            ' cleared.
            dataReaderConn.Close()
        End If

    End Sub

    ''' <summary>
    ''' Turns the chosen base name into its pl_id. The name must exist in BazyPlatnik: with no match
    ''' Read returns False and reading column 0 throws, and with duplicate names the first row
    ''' returned wins.
    ''' </summary>
    Public Sub ChangeIDBazyPlatnik()
        Dim SqlExp As String = "select  pl_id from BazyPlatnik
            where pl_nazwa = ?"

        Dim SqlCmd1 As New OleDb.OleDbCommand(SqlExp, Form1.conn)
        SqlCmd1.Parameters.AddWithValue("@nazwa", Kontrahenci_edit1.txtPlatnikBazaNazwa.Text)
        Dim dataReader As OleDb.OleDbDataReader = SqlCmd1.ExecuteReader()
        dataReader.Read()
        Kontrahenci_edit1.lblIDBazaPlatnik.Text = dataReader(0)
        dataReader.Close()
    End Sub

    ''' <summary>
    ''' Opens the add panel preset to manual ERP. The type and server lists each hold only "RĘCZNY",
    ''' and the database name shows the same value.
    ''' </summary>
    Private Sub btnAddKontrahent_Click(sender As Object, e As EventArgs) Handles btnAddKontrahent.Click

        Kontrahenci_add1.Visible = True

        Kontrahenci_add1.txtNazwaSerweraERP.Items.Clear()
        Kontrahenci_add1.txtNazwaSerweraERP.Items.Add("RĘCZNY")
        Kontrahenci_add1.txtNazwaSerweraERP.Text = "RĘCZNY"
        Kontrahenci_add1.txtTypBazyERP.Items.Clear()
        Kontrahenci_add1.txtTypBazyERP.Items.Add("RĘCZNY")
        Kontrahenci_add1.txtTypBazyERP.Text = "RĘCZNY"
        Kontrahenci_add1.txtBazaERPNazwa.Text = "RĘCZNY"


    End Sub

End Class
