Imports System.Data.Common
Imports System.Data.OleDb

Public Class AddDeklaracjaManual
    ''' <summary>
    ''' Hides the form rather than closing it, so the form instance and what its controls hold stay
    ''' in place for the next time it is shown.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each checkbox shows or hides its own amount box and due-date picker. A hidden amount box
    ''' keeps its text, which is why the save handler checks both the checkbox and the text.
    ''' </summary>
    Private Sub chkDRA_Click(sender As Object, e As EventArgs) Handles chkDRA.Click
        If chkDRA.Checked = False Then
            txtDRAkwota.Visible = False
            DRAtermin.Visible = False
        Else
            txtDRAkwota.Visible = True
            DRAtermin.Visible = True
        End If
    End Sub

    Private Sub chkVAT_Click(sender As Object, e As EventArgs) Handles chkVAT.Click
        If chkVAT.Checked = False Then
            txtVATkwota.Visible = False
            VATtermin.Visible = False
        Else
            txtVATkwota.Visible = True
            VATtermin.Visible = True
        End If
    End Sub

    Private Sub chkPIT5L_Click(sender As Object, e As EventArgs) Handles chkPIT5L.Click
        If chkPIT5L.Checked = False Then
            txtPIT5Lkwota.Visible = False
            PIT5Ltermin.Visible = False
        Else
            txtPIT5Lkwota.Visible = True
            PIT5Ltermin.Visible = True
        End If
    End Sub

    Private Sub chkPIT5_Click(sender As Object, e As EventArgs) Handles chkPIT5.Click
        If chkPIT5.Checked = False Then
            txtPIT5kwota.Visible = False
            PIT5termin.Visible = False
        Else
            txtPIT5kwota.Visible = True
            PIT5termin.Visible = True
        End If
    End Sub

    Private Sub chkPPE_Click(sender As Object, e As EventArgs) Handles chkPPE.Click
        If chkPPE.Checked = False Then
            txtPPEkwota.Visible = False
            PPEtermin.Visible = False
        Else
            txtPPEkwota.Visible = True
            PPEtermin.Visible = True
        End If
    End Sub

    Private Sub chkCIT8_Click(sender As Object, e As EventArgs) Handles chkCIT8.Click
        If chkCIT8.Checked = False Then
            txtCITkwota.Visible = False
            CITtermin.Visible = False
        Else
            txtCITkwota.Visible = True
            CITtermin.Visible = True
        End If
    End Sub

    Private Sub chkPIT4_Click(sender As Object, e As EventArgs) Handles chkPIT4.Click
        If chkPIT4.Checked = False Then
            txtPIT4kwota.Visible = False
            PIT4termin.Visible = False
        Else
            txtPIT4kwota.Visible = True
            PIT4termin.Visible = True
        End If
    End Sub

    Private Sub AddDeklaracjaManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DefineMonthYear()
    End Sub

    ''' <summary>
    ''' Sets the default due dates to the month after the selected month and year: day 20 for DRA
    ''' and every other declaration, and day 25 for VAT. For example, month "03" gives month 4, so
    ''' the dates are the 20th and the 25th of month 4. Month "12" rolls over to month 1 of the next
    ''' year.
    ''' </summary>
    Sub DefineMonthYear()

        Dim SelMiesiac As Integer
        Dim SelRok As Integer
        If cmbMc.Text = "12" Then
            SelMiesiac = 1
            ' The year text is converted to a number implicitly before 1 is added, so a
            ' non-numeric year throws here.
            SelRok = cmbRok.Text + 1
        Else
            ' Val turns a leading-zero month such as "07" into 7. An empty month gives 0, which
            ' becomes month 1.
            SelMiesiac = CInt(Val(cmbMc.Text)) + 1
            SelRok = cmbRok.Text
        End If
        Dim DefDayDRA As Date = New Date(SelRok, SelMiesiac, 20)
        Dim DefDayVAT As Date = New Date(SelRok, SelMiesiac, 25)

        DRAtermin.Value = DefDayDRA
        VATtermin.Value = DefDayVAT
        PIT5Ltermin.Value = DefDayDRA
        PIT5termin.Value = DefDayDRA
        PPEtermin.Value = DefDayDRA
        CITtermin.Value = DefDayDRA
        PIT4termin.Value = DefDayDRA

    End Sub

    ''' <summary>
    ''' Changing the month or year recalculates every picker. Any due date the user picked by hand
    ''' is overwritten.
    ''' </summary>
    Private Sub cmbMc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMc.SelectedIndexChanged
        DefineMonthYear()
    End Sub
    Private Sub cmbRok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRok.SelectedIndexChanged
        DefineMonthYear()
    End Sub

    ''' <summary>
    ''' Appends exactly six values in the order of the six "?" placeholders in each insert:
    ''' dek_id_deklaracja, dek_frmid, dek_rm, dek_termin, dek_nrrach and dek_kwota1. Both period
    ''' fields are the month and year texts joined with no separator, so month "3" and month "03"
    ''' give different keys.
    ''' </summary>
    Private Sub DodajParametry(parametry As List(Of Object), termin As Date, kwota As String)
        parametry.Add(cmbMc.Text + cmbRok.Text)
        ' Reads a value member of the selected company item through late binding. If no item is
        ' selected this throws, and the save handler's Catch reports it.
        parametry.Add(txtFirma.SelectedItem.value.ToString)
        parametry.Add(cmbMc.Text + cmbRok.Text)
        parametry.Add(Format(termin, "yyyy-MM-dd"))
        parametry.Add(txtNrRachunku.Text)
        ' Only commas are replaced, so "1234,56" becomes "1234.56". Spaces or other separators are
        ' passed through unchanged.
        parametry.Add(kwota.Replace(",", "."))
    End Sub

    Private Sub btnZapisz_Click(sender As Object, e As EventArgs) Handles btnZapisz.Click
        Try

            ' Only the displayed company text is checked here; the selected item is read later in
            ' DodajParametry.
            If txtFirma.Text = "" Then
                MsgBox("Wybierz firmę, której deklarację dopisujesz")
                Exit Sub
            End If

            ' Validation needs at least one non-empty amount box, whichever checkboxes are ticked.
            If txtDRAkwota.Text = "" And txtVATkwota.Text = "" And txtPIT5Lkwota.Text = "" And
               txtPIT5kwota.Text = "" And txtPIT4kwota.Text = "" And txtCITkwota.Text = "" And txtPPEkwota.Text = "" Then
                MsgBox("Wpisz co najmniej jedną kwotę")
                Exit Sub
            End If

            Dim sql As String = ""
            Dim parametry As New List(Of Object)


            ' A declaration is inserted only when its box is ticked and its amount is filled in; a
            ' ticked box with no amount is skipped. The dek_stan, dek_kwota2, dek_kwota3 and
            ' dek_erpid values are fixed in the SQL text.
            If chkDRA.Checked = True And txtDRAkwota.Text <> "" Then
                sql = "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('DRA', ?, 0, ?, ?, 
                    ?, 'Deklaracja ZUS', ?, ?,0, 0, 99);"
                DodajParametry(parametry, DRAtermin.Value, txtDRAkwota.Text)
            End If

            ' Each further insert is appended with &= to the same command text, and its six
            ' parameters are appended right after it. This keeps the n-th statement paired with
            ' values 6n-5 to 6n.
            If chkVAT.Checked = True And txtVATkwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('VAT7', ?, 0, ?, ?, 
                    ?, 'Deklaracja VAT7', ?, ?,0, 0, 99);"
                DodajParametry(parametry, VATtermin.Value, txtVATkwota.Text)
            End If

            If chkPIT5L.Checked = True And txtPIT5Lkwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('PIT5L', ?, 0, ?, ?, 
                    ?, 'Deklaracja PIT5L', ?, ?,0, 0, 99);"
                DodajParametry(parametry, PIT5Ltermin.Value, txtPIT5Lkwota.Text)
            End If

            If chkPIT5.Checked = True And txtPIT5kwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('PIT5', ?, 0, ?, ?, 
                    ?, 'Deklaracja PIT5', ?, ?,0, 0, 99);"
                DodajParametry(parametry, PIT5termin.Value, txtPIT5kwota.Text)
            End If

            If chkPIT4.Checked = True And txtPIT4kwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('PIT4', ?, 0, ?, ?, 
                    ?, 'Deklaracja PIT4', ?, ?,0, 0, 99);"
                DodajParametry(parametry, PIT4termin.Value, txtPIT4kwota.Text)
            End If

            If chkPPE.Checked = True And txtPPEkwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('PPE', ?, 0, ?, ?, 
                    ?, 'Deklaracja PPE', ?, ?,0, 0, 99);"
                DodajParametry(parametry, PPEtermin.Value, txtPPEkwota.Text)
            End If

            If chkCIT8.Checked = True And txtCITkwota.Text <> "" Then
                sql &= "insert into Deklaracje
                    (dek_typ, dek_id_deklaracja, dek_stan, dek_frmid, dek_rm, 
                    dek_termin, dek_nazpdm, dek_nrrach, dek_kwota1, dek_kwota2, dek_kwota3, dek_erpid)
                    values('CIT8', ?, 0, ?, ?, 
                    ?, 'Deklaracja CIT8', ?, ?,0, 0, 99);"
                DodajParametry(parametry, CITtermin.Value, txtCITkwota.Text)
            End If


            ' The command uses the shared connection on Form1 as it is and does not open it.
            Dim cmd As New OleDbCommand(sql, Form1.conn)
            ' OleDb binds "?" placeholders by position, not by name, so the order of this list
            ' alone decides which value fills which column.
            For Each wartosc As Object In parametry
                cmd.Parameters.AddWithValue("?", wartosc)
            Next


            ' All the collected inserts run in this one call. If it throws, control jumps to the
            ' Catch and the fields below are not cleared.
            cmd.ExecuteNonQuery()

            ' Only the amounts and the account number are cleared. The ticked boxes, company,
            ' month, year and dates remain for the next time the hidden form is shown.
            txtDRAkwota.Clear()
            txtVATkwota.Clear()
            txtPIT5Lkwota.Clear()
            txtPIT5kwota.Clear()
            txtPIT4kwota.Clear()
            txtPPEkwota.Clear()
            txtCITkwota.Clear()
            txtNrRachunku.Clear()

            Me.Hide()
            ' Asks the declarations view on Form1 to re-apply its filter after the insert, so the
            ' new rows can show up.
            Form1.Deklaracje21.change_filter()

        Catch ex As Exception
            ' Any failure in validation, parameter building or the insert is reported with its
            ' message, and the form stays open with its input intact.
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub
End Class
