''' <summary>
''' Shows tax declarations joined to their companies in a grid, filtered by declaration type,
''' company acronym, period text and whether an email or SMS id is set. Every type checkbox click,
''' the email and SMS checkboxes and the filter button rebuild DeklaracjeFiltr from the Tags of the
''' checked type checkboxes, then call show_deklaracje, which splices that string into the SQL IN
''' clause. Another button prefills a manual-entry panel with the previous month and loads active
''' companies into its list. All queries run on the shared connection Form1.conn.
''' </summary>
Public Class deklaracje2
    ''' <summary>
    ''' Inserted verbatim between the IN parentheses, so each item must carry its own quotes and be
    ''' separated by commas.
    ''' </summary>
    Public DeklaracjeFiltr As String = "'DRA', 'VAT7', 'PIT4', 'PIT5', 'PIT5L', 'PPE', 'CIT8'"

    Sub show_deklaracje()
        Dim selDeklaracjeCMD As String = "select f.frm_akronim as Kontrahent, dek_typ as Typ, dek_rm as Okres, 
            dek_termin as Termin, dek_kwota1 as 'Do zapłaty', 
			case d.dek_erpid when 0 then 'Płatnik' when 1 then 'Optima' when 2 then 'Buchalter' when 3 then 'Insert GT' end as 'Źródło',
            case when d.dek_email_id > 0 then 'Tak' else null end as Email,
            case when d.dek_sms_id > 0 then 'Tak' end as SMS
            from Deklaracje d, Firmy f
            where d.dek_frmid = f.frm_wpisid
            and d.dek_typ in (" & DeklaracjeFiltr & ") 
            and f.frm_akronim like ?
            and dek_rm like ?"
        ' An unchecked box drops rows whose id is null, while a checked box adds no condition at
        ' all.
        If chkEmail.Checked = False Then selDeklaracjeCMD &= " and d.dek_email_id is not null "
        If chkSMS.Checked = False Then selDeklaracjeCMD &= " and d.dek_sms_id is not null "

        Dim selDeklaracjeCMD_ As New OleDb.OleDbCommand(selDeklaracjeCMD, Form1.conn)
        ' OleDb binds ? placeholders by position, so these two parameters must stay in the same
        ' order as the placeholders: acronym first, then period. The % wrapping gives a substring
        ' match, and an empty text box matches every row.
        selDeklaracjeCMD_.Parameters.AddWithValue("@kontrahent", "%" & txtKontrahent.Text & "%")
        selDeklaracjeCMD_.Parameters.AddWithValue("@okres", "%" & txtOkres.Text & "%")
        Dim selDeklaracjeAdapter As New OleDb.OleDbDataAdapter
        Dim selDeklaracjeDT As New DataTable
        selDeklaracjeAdapter.SelectCommand = selDeklaracjeCMD_
        selDeklaracjeAdapter.Fill(selDeklaracjeDT)
        dgvListaDeklaracje.DataSource = selDeklaracjeDT

        ' Columns are sized by index, which relies on the SELECT keeping its current column order.
        dgvListaDeklaracje.Columns(0).Width = 200
        dgvListaDeklaracje.Columns(1).Width = 200
        dgvListaDeklaracje.Columns(2).Width = 80
        dgvListaDeklaracje.Columns(3).Width = 100
        dgvListaDeklaracje.Columns(4).Width = 100
        dgvListaDeklaracje.Columns(5).Width = 100
    End Sub

    Sub change_filter()
        DeklaracjeFiltr = ""
        Dim wybranedeklaracje As New List(Of String)()
        ' Only checkboxes placed directly in this form's Controls are found. Each Tag must hold a
        ' quoted type such as 'VAT7'.
        For Each chk As Guna.UI2.WinForms.Guna2CustomCheckBox In Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox)().Where(Function(c) c.Checked AndAlso c IsNot chkEmail AndAlso c IsNot chkSMS)
            wybranedeklaracje.Add(chk.Tag.ToString())
        Next
        ' Example: checked Tags 'DRA' and 'PIT4' give 'DRA','PIT4'.
        If wybranedeklaracje.Count = 1 Then
            DeklaracjeFiltr = wybranedeklaracje(0)
        Else
            DeklaracjeFiltr = String.Join(",", wybranedeklaracje)
        End If
        ' With nothing checked, this placeholder stops the query from ending up with an empty IN
        ' (), which is invalid SQL.
        If DeklaracjeFiltr = "" Then DeklaracjeFiltr = "'_'"

        show_deklaracje()

    End Sub

    ''' <summary>
    ''' Rebuilds the filter exactly as change_filter does. A change to either copy must be repeated
    ''' in the other.
    ''' </summary>
    Private Sub btnFiltruj_Click(sender As Object, e As EventArgs) Handles btnFiltruj.Click
        DeklaracjeFiltr = ""
        Dim wybranedeklaracje As New List(Of String)()
        For Each chk As Guna.UI2.WinForms.Guna2CustomCheckBox In Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox)().Where(Function(c) c.Checked AndAlso c IsNot chkEmail AndAlso c IsNot chkSMS)
            wybranedeklaracje.Add(chk.Tag.ToString())
        Next

        If wybranedeklaracje.Count = 1 Then
            DeklaracjeFiltr = wybranedeklaracje(0)
        Else
            DeklaracjeFiltr = String.Join(",", wybranedeklaracje)
        End If
        If DeklaracjeFiltr = "" Then DeklaracjeFiltr = "'_'"

        show_deklaracje()
    End Sub

    Private Sub chkDRA_Click(sender As Object, e As EventArgs) Handles chkDRA.Click
        change_filter()
    End Sub

    Private Sub chkVAT_Click(sender As Object, e As EventArgs) Handles chkVAT.Click
        change_filter()

    End Sub

    Private Sub chkPIT4_Click(sender As Object, e As EventArgs) Handles chkPIT4.Click
        change_filter()

    End Sub

    Private Sub chkPIT5_Click(sender As Object, e As EventArgs) Handles chkPIT5.Click
        change_filter()

    End Sub

    Private Sub chkPIT5L_Click(sender As Object, e As EventArgs) Handles chkPIT5L.Click
        change_filter()

    End Sub

    Private Sub chkPPE_Click(sender As Object, e As EventArgs) Handles chkPPE.Click
        change_filter()

    End Sub

    Private Sub chkCIT8_Click(sender As Object, e As EventArgs) Handles chkCIT8.Click
        change_filter()
    End Sub

    ''' <summary>
    ''' show_deklaracje reads chkEmail and chkSMS directly, so rerunning the filter is enough to
    ''' apply their new state.
    ''' </summary>
    Private Sub chkEmail_Click(sender As Object, e As EventArgs) Handles chkEmail.Click
        change_filter()
    End Sub

    Private Sub chkSMS_Click(sender As Object, e As EventArgs) Handles chkSMS.Click
        change_filter()

    End Sub

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        ' Prefills the previous month. In January that is month 12 of the prior year; otherwise,
        ' for example, month 5 gives "04" through the two-digit format.
        If Now.Month = 1 Then
            AddDeklaracjaManual1.cmbRok.Text = (Now.Year - 1).ToString()
            AddDeklaracjaManual1.cmbMc.Text = "12"
        Else
            AddDeklaracjaManual1.cmbRok.Text = Now.Year.ToString()
            AddDeklaracjaManual1.cmbMc.Text = Format(Now.Month - 1, "00")
        End If
        AddDeklaracjaManual1.Visible = True


        Dim selFirmyCMD As String = "select frm_akronim, frm_wpisid from Firmy	
                where frm_status =1"

        Dim selFirmyCMD_ As New OleDb.OleDbCommand(selFirmyCMD, Form1.conn)
        ' Expects Form1.conn to be open already.
        Dim selFirmyRDR As OleDb.OleDbDataReader = selFirmyCMD_.ExecuteReader()

        If selFirmyRDR.HasRows Then

            AddDeklaracjaManual1.txtFirma.Items.Clear()
            AddDeklaracjaManual1.txtFirma.DisplayMember = "key"
            AddDeklaracjaManual1.txtFirma.ValueMember = "value"

            While (selFirmyRDR.Read())
                ' Each item pairs the acronym as Key with the company id as Value.
                AddDeklaracjaManual1.txtFirma.Items.Add(New DictionaryEntry(selFirmyRDR.Item(0).ToString(), selFirmyRDR.Item(1)))
            End While

        End If
        ' Closes the reader so the shared connection is free for the next command.
        selFirmyRDR.Close()
    End Sub
End Class
