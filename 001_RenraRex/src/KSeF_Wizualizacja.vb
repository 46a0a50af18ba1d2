' Windows form that lists invoices from the Invoices table over the connection held by Form1 and
' shows the selected one as HTML in a WebView2 control, next to its detail fields. The list is
' filtered by the ticked type checkboxes, a part of the counterparty name and a range of issue
' dates. show_invoice_list rebuilds the grid and adds icon and checkbox columns, so the other
' methods read cells by fixed index positions. Edits to the description and the paid flag are
' written straight to the table, keyed by KSeF number, and then the grid is refreshed in place. A
' JPK_V7M path turns _invoiceDataList into a JPK object, serializes it to _jpkXml and saves it to
' a file, in that order.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports Microsoft.Data.SqlClient
Imports GeniuszKsef.DbMigrations.Lib.Shared


Imports System.Net.Http.Headers

Imports Ksef.Invoices.Services.Client
Imports Ksef.Invoices.Parsers
Imports Ksef.Invoices.XmlTransformers
Imports Ksef.Invoices.XmlTransformers.Exceptions
Imports Ksef.Invoices.Services

Imports Microsoft.Web.WebView2.Core
Imports System.Data.Common

Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Public Class KSeF_Wizualizacja

    ''' <summary>
    ''' The text is pasted verbatim into the SQL IN list, so it must already be valid SQL literals.
    ''' The default selects both invoice types 1 and 2.
    ''' </summary>
    Public FakturyFiltr As String = "'1', '2'"

    Dim _isInitialized As Boolean

    ''' <summary>
    ''' Source invoices passed to the JPK conversion in RecreateJpkVat.
    ''' </summary>
    Dim _invoiceDataList As List(Of Global.Ksef.Invoices.Transformers.JpkVat.Models.KsefInvoiceData) = New List(Of Global.Ksef.Invoices.Transformers.JpkVat.Models.KsefInvoiceData)


    ''' <summary>
    ''' Serialized JPK text produced by PrepareJPK and written by SaveJPKV7. ClearJpkXml resets it
    ''' whenever _jpk is rebuilt.
    ''' </summary>
    Dim _jpkXml As String
    Dim _jpk As Global.Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.JPK



    ''' <summary>
    ''' Rebuilds the grid from the database on every call. The order of the column inserts below
    ''' fixes the cell indices that every other method in this form relies on.
    ''' </summary>
    Public Sub show_invoice_list()
        dgvListaFaktur.Columns.Clear()


        ' The two empty literals reserve the first columns. "order by 8" refers to the eighth
        ' select item, inv_date_issue, so rows are sorted by issue date.
        Dim query As String = "select '', '', 
            inv_nr as 'nr faktury', inv_KSeF_id as 'nr KSeF', inv_NIP_wystawcy as 'NIP wystawcy',  inv_kontrahent_name as 'Nazwa sprzedawcy',
            inv_type , inv_date_issue as 'Data utworzenia', inv_date_download as 'Data pobrania',
            inv_netto as Netto, inv_vat as VAT, inv_brutto as Brutto,  
            inv_xml, inv_kod_waluty, inv_date_delivery, inv_due_date, inv_account_nr,inv_payment_info, inv_description, inv_paid, inv_sent_to_accounting from Invoices
            where inv_type in (" & FakturyFiltr & ")
            and inv_kontrahent_name like ?
            and inv_date_issue between ? AND ?
            order by 8"


        Dim cmd = New OleDbCommand(query, Form1.conn)
        ' OleDb binds ? placeholders by position and ignores these names. These three calls must
        ' stay in the same order as the placeholders: name, from, to.
        cmd.Parameters.AddWithValue("@name", "%" & txtKontrahentName.Text & "%")
        cmd.Parameters.AddWithValue("@from", uxDateFromField.Value)
        cmd.Parameters.AddWithValue("@to", uxDateToField.Value)
        Dim adapter = New OleDbDataAdapter()

        Dim results = New DataTable()
        adapter.SelectCommand = cmd
        adapter.Fill(results)
        dgvListaFaktur.DataSource = results

        Dim dgvColumn = New DataGridViewImageColumn()
        dgvColumn.Name = "Rodzaj"
        ' At this point the grid has no checkbox column yet, so inv_type is at index 6 and the new
        ' image column sits at 7.
        dgvListaFaktur.Columns.Insert(7, dgvColumn)

        For Each r In dgvListaFaktur.Rows
            If r.cells(6).value = "1" Then
                r.Cells(7).Value = My.Resources.Resources.ResourceManager.GetObject("outgoing20b")
            ElseIf r.cells(6).value = "2" Then
                r.Cells(7).Value = My.Resources.Resources.ResourceManager.GetObject("incoming20b")
            End If
        Next

        Dim yesCol = New DataGridViewCheckBoxColumn With
            {
             .HeaderText = "zazn.",
             .FalseValue = "0",
             .TrueValue = "1"
             }
        ' Inserting at 0 shifts every column right by one, giving inv_type index 7, the type icon
        ' 8, inv_paid 21 and inv_sent_to_accounting 22.
        dgvListaFaktur.Columns.Insert(0, yesCol)

        dgvListaFaktur.Columns(0).Width = 30
        dgvListaFaktur.Columns(1).Visible = False
        dgvListaFaktur.Columns(2).Visible = False
        dgvListaFaktur.Columns(3).Width = 100 'nr faktury
        dgvListaFaktur.Columns(4).Visible = False 'nr KSeF
        dgvListaFaktur.Columns(5).Visible = False 'nip
        dgvListaFaktur.Columns(6).Width = 175 'nazwa sprzedawcy

        dgvListaFaktur.Columns(7).Visible = False 'typ faktury
        dgvListaFaktur.Columns(8).Width = 50 'rodzaj
        dgvListaFaktur.Columns(9).Width = 120 'data utworzenia

        dgvListaFaktur.Columns(10).Visible = False 'data pobrania
        dgvListaFaktur.Columns(11).Visible = False 'netto
        dgvListaFaktur.Columns(12).Visible = False 'vat
        dgvListaFaktur.Columns(13).Width = 60 'brutto

        dgvListaFaktur.Columns(14).Visible = False 'XML
        dgvListaFaktur.Columns(15).Visible = False 'waluta
        dgvListaFaktur.Columns(16).Visible = False 'data dostawy
        dgvListaFaktur.Columns(17).Visible = False 'DueDate
        dgvListaFaktur.Columns(18).Visible = False 'AccountNr
        dgvListaFaktur.Columns(19).Visible = False 'PaymentInfo
        dgvListaFaktur.Columns(20).Visible = False 'Opis
        dgvListaFaktur.Columns(21).Visible = False 'zapłacono

        Dim iconColumn = New DataGridViewImageColumn()
        iconColumn.Name = "Zapł?"
        ' This insert pushes inv_sent_to_accounting from 22 to 23, and the next insert places its
        ' icon at 24.
        dgvListaFaktur.Columns.Insert(22, iconColumn)
        dgvListaFaktur.Columns(22).Width = 40
        dgvListaFaktur.Columns(23).Visible = False 'przesłano do księgowości
        Dim iconColumnKsiegowosc = New DataGridViewImageColumn()
        iconColumnKsiegowosc.Name = "Księg?"
        dgvListaFaktur.Columns.Insert(24, iconColumnKsiegowosc)
        dgvListaFaktur.Columns(24).Width = 40

        For Each r In dgvListaFaktur.Rows        'ikonki
            ' A zero flag shows the red "no" icon. Any other value shows the green "yes" icon.
            If r.cells(21).value = 0 Then
                r.Cells(22).Value = My.Resources.Resources.ResourceManager.GetObject("no20r")
            Else
                r.Cells(22).Value = My.Resources.Resources.ResourceManager.GetObject("yes20g")
            End If

            If r.cells(23).value = 0 Then
                r.Cells(24).Value = My.Resources.Resources.ResourceManager.GetObject("no20r")
            Else
                r.Cells(24).Value = My.Resources.Resources.ResourceManager.GetObject("yes20g")
            End If
        Next

        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the start date to the first day of the previous month. In January the month cannot go
    ''' back to 0, so it rolls over to 1 December of the previous year.
    ''' </summary>
    Private Sub KSeF_Wizualizacja_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Month(Now) <> 1 Then
            uxDateFromField.Value = New Date(Year(Now), Month(Now) - 1, 1)
        Else
            uxDateFromField.Value = New Date(Year(Now) - 1, 12, 1)
        End If

    End Sub

    ''' <summary>
    ''' Builds FakturyFiltr from the Tag of every ticked checkbox that is a direct child of the
    ''' form, then reloads the list. With nothing ticked, the filter becomes '_' so the IN clause
    ''' still parses.
    ''' </summary>
    Sub change_filter()

        FakturyFiltr = ""

        Dim fil As New List(Of String)
        For Each c As Guna.UI2.WinForms.Guna2CustomCheckBox In Me.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox) _
                .Where(Function(cb) cb.Checked = True)
            fil.Add(c.Tag.ToString)
        Next

        If fil.Count = 1 Then
            FakturyFiltr = fil(0)

        Else
            ' With one item, String.Join gives the same text as fil(0); for example, tags '1' and
            ' '2' become '1','2'.
            FakturyFiltr = String.Join(",", fil)
        End If

        If FakturyFiltr = "" Then
            FakturyFiltr = "'_'"
        End If

        show_invoice_list()

    End Sub

    Private Sub chkZakupSprzedaz_Click(sender As Object, e As EventArgs) Handles chkZakup.Click, chkSprzedaz.Click
        change_filter()
    End Sub


    ''' <summary>
    ''' Runs the same filter rebuild as change_filter, so the name and date fields are applied again
    ''' as well.
    ''' </summary>
    Private Sub btnFiltruj_Click(sender As Object, e As EventArgs) Handles btnFiltruj.Click

        FakturyFiltr = ""

        Dim fil As New List(Of String)
        For Each c As Guna.UI2.WinForms.Guna2CustomCheckBox In Me.Controls.OfType(Of Guna.UI2.WinForms.Guna2CustomCheckBox) _
                .Where(Function(cb) cb.Checked = True)
            fil.Add(c.Tag.ToString)
        Next

        If fil.Count = 1 Then
            FakturyFiltr = fil(0)

        Else
            FakturyFiltr = String.Join(",", fil)
        End If

        If FakturyFiltr = "" Then
            FakturyFiltr = "'_'"
        End If
        show_invoice_list()
    End Sub

    Private Sub dgvListaFaktur_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaFaktur.CellClick
        ShowInvoiceInGrid()
    End Sub

    ''' <summary>
    ''' Cell 4 holds the KSeF number, which the invoice window uses to load the invoice.
    ''' </summary>
    Private Sub dgvListaFaktur_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaFaktur.CellDoubleClick
        ' Double-clicking an invoice row opens that invoice in the invoice window; the header row has index -1.
        If e.RowIndex < 0 Then Exit Sub
        Wizualizacja.txtKsefID.Text = dgvListaFaktur.Rows(e.RowIndex).Cells(4).Value
        Wizualizacja.show_invoice()
        Wizualizacja.Show()
    End Sub

    ''' <summary>
    ''' Writes the edited description both to the grid cell and to the database. It then calls
    ''' ShowInvoiceInGrid again, because the HTML rendering includes the description from cell 20.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs)

        Dim upd As String = "update invoices
            set inv_description = ? 
            where inv_ksef_id = ?"

        dgvListaFaktur.CurrentRow.Cells(20).Value = txtOpis.Text

        Dim updt_command As New OleDbCommand(upd, Form1.conn)
        updt_command.Parameters.AddWithValue("@description", txtOpis.Text)
        ' txtNrKSeF was filled from the current row by ShowInvoiceInGrid, so the update targets
        ' the invoice that is currently displayed.
        updt_command.Parameters.AddWithValue("@ksefId", txtNrKSeF.Text)
        updt_command.ExecuteNonQuery()

        ShowInvoiceInGrid()

    End Sub

    ''' <summary>
    ''' Flips the paid flag of the current row: 0 becomes 1, and any other value becomes 0. The new
    ''' value is saved and the icons are refreshed.
    ''' </summary>
    Private Sub btnPaid_Click(sender As Object, e As EventArgs)

        Dim pay As Integer

        If dgvListaFaktur.CurrentRow.Cells(21).Value = 0 Then
            pay = 1
        Else
            pay = 0
        End If

        Dim upd As String = "update invoices
        set inv_paid = " & pay & "
        where inv_ksef_id = ?"

        Dim updt_command As New OleDbCommand(upd, Form1.conn)
        updt_command.Parameters.AddWithValue("@ksefId", txtNrKSeF.Text)
        updt_command.ExecuteNonQuery()

        ' Updating the cell avoids a full reload, so the current selection and the typed filters
        ' are kept.
        dgvListaFaktur.CurrentRow.Cells(21).Value = pay

        For Each r In dgvListaFaktur.Rows
            If r.cells(21).value = 0 Then
                r.Cells(22).Value = My.Resources.Resources.ResourceManager.GetObject("no20r")
            Else
                r.Cells(22).Value = My.Resources.Resources.ResourceManager.GetObject("yes20g")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Ticks every row. The value 1 matches the TrueValue of the checkbox column.
    ''' </summary>
    Private Sub Guna2Button4_Click(sender As Object, e As EventArgs) Handles Guna2Button4.Click
        For Each r In dgvListaFaktur.Rows
            r.cells(0).value = 1
        Next

    End Sub

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        For Each r In dgvListaFaktur.Rows
            r.cells(0).value = 0
        Next
    End Sub

    Private Sub Guna2Button3_Click(sender As Object, e As EventArgs) Handles Guna2Button3.Click
        MsgBox("funkcja będzie aktywna w przyszłości")
    End Sub

    ''' <summary>
    ''' The period comes from the month and year of the start-date field. Calls must run in this
    ''' order: RecreateJpkVat, then PrepareJPK, then SaveJPKV7.
    ''' </summary>
    Private Sub RecreateJpkVat()
        Dim result = Global.Ksef.Invoices.Transformers.JpkVat.XmlToJpk.Fa2ToJpkV7M2(New Global.Ksef.Invoices.Transformers.JpkVat.Models.XmlToJpkRequest("1234563218", Month(uxDateFromField.Value), Year(uxDateFromField.Value), _invoiceDataList))

        ' Clearing before the error check means a failed conversion leaves _jpk as Nothing, not
        ' the previous result.
        ClearJpkXml() 'wymusi ponowne wygenerowanie xml, po przeliczeniu jpk

        ' W przypadku błędu wyświetlamy komunikat i nic więcej nie robimy.
        If result.IsError Then
            MsgBox(result.ErrorMessage, MsgBoxStyle.Critical, "Błąd")
            Return
        End If

        ' Przepisujemy JPK z wyniku.
        _jpk = result.Value

        ' Wypełniamy pole logu, jeśli jakaś operacja z JPK spowodowała jego modyfikację.
        For Each message In result.MessageLog
            uxMessageLogField.AppendText($"{message}{Environment.NewLine}")
            uxMessageLogField.Visible = True
        Next

        ' Runs only after a successful conversion, because the error branch returns earlier.
        UpdateTaxOfficeInJpk()
    End Sub

    Private Sub UpdateTaxOfficeInJpk()
        Dim result As Global.Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TKodUS
        ' KodUrzedu is set only when a JPK exists and the office (URZĄD SKARBOWY W SOCHACZEWIE)
        ' parses as a TKodUS member.
        If _jpk IsNot Nothing AndAlso [Enum].TryParse("Item1428", result) Then
            _jpk.Naglowek.KodUrzedu = result
        End If
    End Sub

    Private Sub ClearJpkXml()
        _jpkXml = Nothing
        _jpk = Nothing
    End Sub

    ''' <summary>
    ''' Needs _jpk from RecreateJpkVat. On a serialization error _jpkXml stays Nothing, as
    ''' ClearJpkXml left it.
    ''' </summary>
    Private Sub PrepareJPK()
        ' Wyciągamy stringa z JPK, aby go zapisać do pliku.
        Dim resultString = Global.Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.JpkExtensions.SerializeToXml(_jpk, True)
        ' W przypadku błędu wyświetlamy komunikat i nic więcej nie robimy.
        If resultString.IsError Then
            MsgBox(resultString.ErrorMessage, MsgBoxStyle.Critical, "Błąd")
            Return
        End If

        ' Zapisujemy wygenerowanego JPKa.
        _jpkXml = resultString.Value
    End Sub

    ''' <summary>
    ''' The default file name contains the start-date value converted to text. The message log is
    ''' hidden whether or not the user saves.
    ''' </summary>
    Private Sub SaveJPKV7()
        ' Pokazujemy dialog do zapisu pliku.
        Dim saveDialog As SaveFileDialog = New SaveFileDialog() With {
                .FileName = "JPK_V7M-" & uxDateFromField.Value & ".xml",
                .Title = "Wybierz miejsce zapisu JPK_VAT"
            }

        ' Zapisujemy plik tylko, jeśli użytkownik zdecydował się go zapisać.
        If saveDialog.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrWhiteSpace(saveDialog.FileName) Then
            File.WriteAllText(saveDialog.FileName, _jpkXml, System.Text.Encoding.UTF8)
        End If

        uxMessageLogField.Visible = False
    End Sub

    Private Sub Guna2Button1_Click_1(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        MsgBox("Funkcja będzie aktywna w przyszłości")
    End Sub


    ''' <summary>
    ''' Returns an already opened connection, and the caller is responsible for closing it.
    ''' </summary>
    Private Function ConnectToMssql() As IDbConnection
        Dim result As New SqlConnection("Data Source=dbserver.example;Initial Catalog=GeniuszZUAPodatki;Integrated Security=True;MultipleActiveResultSets=true;TrustServerCertificate=True;")
        result.Open()
        Return result
    End Function


    ''' <summary>
    ''' Metoda, która otwiera okno do wyboru pliku JSON.
    ''' </summary>
    ''' <returns>Pełna ścieżka pliku albo null, jeśli użytkownik zrezygnował z jego wyboru.</returns>
    Private Function SelectJsonFile() As String
        ' Otwieramy okno dialogowe do wyboru pliku.
        Dim dialog As OpenFileDialog = New OpenFileDialog() With {
            .Title = "Wybierz plik JSON z wyeksportowanymi fakturami z KSeF",
            .Filter = "Plik JSON |*.json"
        }

        ' Zwracamy wybrany plik.
        If dialog.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrWhiteSpace(dialog.FileName) Then
            Return dialog.FileName
        End If
        Return Nothing
    End Function


    Private Sub ShowError(message As String)
        MessageBox.Show(message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


    Private Sub ShowWarning(message As String)
        MessageBox.Show(message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub


    Private Sub ShowInfo(message As String)
        MessageBox.Show(message, "Informacja", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Fills the preview and the detail fields from the current row, using the column indices set
    ''' by show_invoice_list. Async Sub returns to the caller straight away, so any failure,
    ''' including a missing current row, is handled here and shown as a message.
    ''' </summary>
    Private Async Sub ShowInvoiceInGrid()

        Try

            Dim xml As String = dgvListaFaktur.CurrentRow.Cells(14).Value
            Dim nrKSeF = dgvListaFaktur.CurrentRow.Cells(4).Value

            ' Cell 14 is the raw invoice XML and cell 20 the description. The transformer throws
            ' the typed exceptions caught below when the XML is invalid or its version is not
            ' supported.
            Dim html As String = Global.Ksef.Invoices.XmlTransformers.XmlToHtmlTransformer.Transform(xml, nrKSeF, dgvListaFaktur.CurrentRow.Cells(20).Value)

            ' The WebView2 core must be initialized before NavigateToString. Awaiting it on each
            ' call is harmless once initialization has finished.
            Await wvInvoice.EnsureCoreWebView2Async(Nothing)
            wvInvoice.NavigateToString(html)

            txtNrFaktury.Text = dgvListaFaktur.CurrentRow.Cells(3).Value
            txtNrKSeF.Text = dgvListaFaktur.CurrentRow.Cells(4).Value

            txtKontrahent.Text = dgvListaFaktur.CurrentRow.Cells(6).Value
            txtDataFaktury.Text = dgvListaFaktur.CurrentRow.Cells(9).Value.ToString
            ' Dates are shown as text with ToString, so their format follows the current culture.
            txtDataDostawy.Text = dgvListaFaktur.CurrentRow.Cells(16).Value.ToString
            txtDataPobrania.Text = dgvListaFaktur.CurrentRow.Cells(10).Value.ToString
            txtDataPlatnosci.Text = dgvListaFaktur.CurrentRow.Cells(17).Value.ToString
            txtNrRachunku.Text = dgvListaFaktur.CurrentRow.Cells(18).Value
            txtCzyZaplacono.Text = dgvListaFaktur.CurrentRow.Cells(19).Value
            txtWaluta.Text = dgvListaFaktur.CurrentRow.Cells(15).Value
            txtOpis.Text = dgvListaFaktur.CurrentRow.Cells(20).Value

        Catch ex As InvalidInvoiceXmlException
            ShowError("Wskazany XML jest nieprawidłowy")
        Catch ex As InvoiceVersionNotSupportedException
            ShowError("Wersja XML faktury nie jest wspierana")
        Catch ex As Exception
            ShowError(ex.Message)

        End Try

    End Sub



End Class
