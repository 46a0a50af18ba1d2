Imports System.IO
Imports RenraRex

' The KSeF screens on the KSeF stand-in (stubs/setup): firm A (6610000001) sells to a party outside
' the program, firm B (6610000002) buys from one, firm C (6610000003) has a wrong token.
Partial Public Class ProgramTests

    Private Shared ReadOnly KsefData As String = Path.Combine(If(Environment.GetEnvironmentVariable("STUBS_DATA"), "/var/lib/renrarex-stubs"), "ksef")
    ''' <summary>
    ''' First day of the previous month: subtracting (day - 1) days gives day 1 of this month, then
    ''' one month back. On day 17, for example, it steps back 16 days to day 1, then to day 1 of the
    ''' month before. Offsets of 0 to 27 days from it stay inside that month in any year.
    ''' </summary>
    Private Shared ReadOnly LastMonth As Date = Today.AddDays(1 - Today.Day).AddMonths(-1)

    ''' <summary>
    ''' Builds an FA (2) invoice by interpolation. payment is raw XML spliced into Fa after
    ''' RodzajFaktury, so an empty string gives an invoice with no payment section. Net 100.00, tax
    ''' 23.00 and gross 123.00 are fixed, which is why every stored row below shows 123.00. issued
    ''' fills both the creation timestamp and P_1.
    ''' </summary>
    Private Shared Function KsefXml(seller As String, buyer As String, nr As String, issued As Date, payment As String) As String
        Return $"<?xml version=""1.0"" encoding=""UTF-8""?>
<Faktura xmlns=""http://crd.gov.pl/wzor/2023/06/29/12648/"">
  <Naglowek><KodFormularza kodSystemowy=""FA (2)"" wersjaSchemy=""1-0E"">FA</KodFormularza><WariantFormularza>2</WariantFormularza><DataWytworzeniaFa>{issued:yyyy-MM-dd}T10:00:00Z</DataWytworzeniaFa></Naglowek>
  <Podmiot1><DaneIdentyfikacyjne><NIP>{seller}</NIP><Nazwa>PKT Sprzedawca {seller}</Nazwa></DaneIdentyfikacyjne></Podmiot1>
  <Podmiot2><DaneIdentyfikacyjne><NIP>{buyer}</NIP><Nazwa>PKT Nabywca {buyer}</Nazwa></DaneIdentyfikacyjne></Podmiot2>
  <Fa><KodWaluty>PLN</KodWaluty><P_1>{issued:yyyy-MM-dd}</P_1><P_2>{nr}</P_2><P_13_1>100.00</P_13_1><P_14_1>23.00</P_14_1><P_15>123.00</P_15><RodzajFaktury>VAT</RodzajFaktury>{payment}</Fa>
</Faktura>"
    End Function

    ' Pumps the window's messages and closes the message boxes of any thread until done; returns how
    ' many were closed.
    Private Shared Function PumpUntil(done As Func(Of Boolean)) As Integer
        ' After the 60 second deadline the loop ends and the Assert below fails, instead of the
        ' test hanging.
        Dim until = Now.AddSeconds(60), closed = 0
        While Not done() AndAlso Now < until
            ' ToList snapshots the modal forms before closing any, because closing changes
            ' Application.OpenForms. Invoke runs Close on the box's own thread, which may differ
            ' from the calling one.
            For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(w) w.Modal).ToList()
                box.Invoke(New MethodInvoker(AddressOf box.Close))
                closed += 1
            Next
            ' DoEvents lets this thread handle its queued messages, including BeginInvoke posts
            ' from WindowContext; the sleep keeps the loop from spinning.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' done is checked again, so a timeout fails here rather than returning a count.
        Assert.True(done())
        Return closed
    End Function

    ' Mono's WindowsFormsSynchronizationContext posts to the first UI thread of the process; each test
    ' window has a thread of its own, so its awaits are posted to that window's thread here.
    Private Class WindowContext
        Inherits Threading.SynchronizationContext
        ''' <summary>
        ''' Must be set before the first Post. Every continuation is marshalled to this form's
        ''' thread with BeginInvoke, so that thread has to keep pumping messages, as PumpUntil does.
        ''' </summary>
        Public Window As Form
        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Window.BeginInvoke(d, state)
        End Sub
    End Class

    ' Stored invoices of these tests, as the list shows them.
    Private Shared Sub AddKsefInvoice(nr As String, type As String, issued As Date)
        ' Seeds an invoice of firm 1 whose seller NIP is 6610000092. Its contractor name is 'PKT
        ' Lista ' plus the number and its KSeF id is 'KSEF-' plus the number. The stored XML has
        ' buyer 6610000002 and no payment section.
        MainSql("insert into Invoices (inv_nr, inv_ksef_id, firm_id, inv_type, inv_XML, inv_date_download, inv_NIP_wystawcy, inv_date_issue, inv_kontrahent_name,
            inv_brutto, inv_kod_waluty, inv_account_nr, inv_due_date, inv_payment_info, inv_date_delivery, inv_description, inv_paid, inv_sent_to_accounting)
            values (?, ?, 1, ?, ?, getdate(), '6610000092', ?, ?, 123, 'PLN', 'brak numeru', '', '', '', '', 0, 0)",
            nr, "KSEF-" & nr, type, KsefXml("6610000092", "6610000002", nr, issued, ""), issued, "PKT Lista " & nr)
    End Sub

    <Fact>
    Public Sub KsefDownload_TwoFirmsAndAWrongToken_StoresEachInvoiceOnce_PaidAsItsOwn_AndLogsTheError()
        UseMainDatabase()
        ' Firm A's paid sale is saved before its unpaid one, which has only a due date. Its invoice
        ' with a payment date that can't be read is shown as an error and not saved.
        Dim xmls As New Dictionary(Of String, String) From {
            {"PKT/0", KsefXml("6610000001", "6610000091", "PKT/0", LastMonth.AddDays(5), "<Platnosc><DataZaplaty>zla-data</DataZaplaty></Platnosc>")},
            {"PKT/1", KsefXml("6610000001", "6610000091", "PKT/1", LastMonth.AddDays(9), "<Platnosc><Zaplacono>1</Zaplacono><DataZaplaty>" & LastMonth.AddDays(9).ToString("yyyy-MM-dd") & "</DataZaplaty></Platnosc>")},
            {"PKT/2", KsefXml("6610000092", "6610000002", "PKT/2", LastMonth.AddDays(20), "")},
            {"PKT/3", KsefXml("6610000001", "6610000091", "PKT/3", LastMonth.AddDays(15), "<Platnosc><TerminPlatnosci><Termin>" & LastMonth.AddDays(29).ToString("yyyy-MM-dd") & "</Termin></TerminPlatnosci></Platnosc>")}}
        For Each x In xmls
            File.WriteAllText(Path.Combine(KsefData, "invoices", "program-ksef-tests-" & x.Key.Replace("/", "") & ".xml"), x.Value)
        Next
        Dim tokens = Path.Combine(KsefData, "tokens.txt")
        For Each nip In {"6610000001", "6610000002"}
            ' A token line is appended only if it is missing, so reruns don't grow the file. Firm
            ' C's 'zly-token' is never written here.
            If Not File.ReadLines(tokens).Contains($"{nip} token-{nip}") Then File.AppendAllText(tokens, $"{nip} token-{nip}{vbLf}")
        Next
        ' The program reads the stand-in's public key next to the KSeF library (a shadow copy here).
        Dim bin = Global.Ksef.Invoices.Services.Helpers.DirectoryHelpers.GetExecutingAssemblyDirectory()
        Directory.CreateDirectory(Path.Combine(bin, "Certificates"))
        ' Overwrite is True, so a key left by an earlier run is replaced.
        File.Copy(Path.Combine(KsefData, "publicKey.pem"), Path.Combine(bin, "Certificates", "env_test_publicKey.pem"), True)
        ' CreateDirectory returns the folder whether or not it already existed; files matching
        ' 66100000*.xml from earlier runs are deleted so they can't be compared below.
        For Each old In Directory.GetFiles(Directory.CreateDirectory(Path.Combine(bin, "Invoices")).FullName, "66100000*.xml")
            File.Delete(old)
        Next
        ' This and the next delete make reruns start from the same rows. The pattern '661000000_'
        ' matches exactly 6610000000 to 6610000009, so it leaves out 6610000091 and 6610000092.
        MainSql("delete from Invoices where inv_nr like 'PKT/%'")
        MainSql("delete from Firmy where frm_nip like '661000000_'")
        ' Only these firms are on the KSeF list: other tests' firms lose their tokens.
        MainSql("update Firmy set frm_KSEF_token = null")
        ' C is inserted between A and B. The expected rows still include B's PKT/2, so C's failure
        ' doesn't keep B's invoice from being stored.
        For Each firm In {"A 6610000001 token-6610000001", "C 6610000003 zly-token", "B 6610000002 token-6610000002"}
            ' Each entry splits into letter, NIP and token.
            Dim v = firm.Split(" "c)
            MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status, frm_KSEF_system, frm_KSEF_token) values (?, ?, 1, 'TEST', ?)", "PKT Firma " & v(0), v(1), v(2))
        Next

        WithForm1(Sub(f)
                      f.btnKSeF_download.PerformClick()
                      ' The context is installed after the download screen has opened, on this
                      ' window's thread, so the download's awaits resume on it.
                      Threading.SynchronizationContext.SetSynchronizationContext(New WindowContext With {.Window = f})
                      f.Ksef1.btnStart.PerformClick()
                      ' Exactly one message box must be closed while waiting for 'Koniec.' in the
                      ' log.
                      Assert.Equal(1, PumpUntil(Function() f.Ksef1.uxLogField.Text.Contains("Koniec.")))
                      Assert.Contains("Wystąpił błąd dla firmy: PKT Firma C", f.Ksef1.uxLogField.Text)
                      ' The log must also carry the code 21301.
                      Assert.Contains("21301", f.Ksef1.uxLogField.Text)
                  End Sub)

        ' Rows come ordered by inv_nr, which fixes the order of the expected array. PKT/0 is
        ' absent because it wasn't saved.
        Dim r = Ole("OleDbCommand", "select inv_nr, inv_type, inv_ksef_id, inv_xml, inv_brutto, inv_paid, inv_payment_info, inv_kontrahent_name from Invoices where inv_nr like 'PKT/%' order by inv_nr", Form1.conn).ExecuteReader()
        Dim rows As New List(Of String)
        While r.Read()
            ' The fields are number, type, gross with two decimals, paid flag, payment info and
            ' contractor name.
            rows.Add($"{r(0)} {r(1)} {r(4):0.00} {r(5)} {r(6)} {r(7)}")
            Assert.Equal(xmls(r(0)), r(3))
            ' The copy saved in the program's Invoices folder, named by KSeF id, must equal the
            ' stored XML.
            Assert.Equal(r(3), File.ReadAllText(Path.Combine(bin, "Invoices", r(2) & ".xml")))
        End While
        r.Close()
        ' A's sales PKT/1 and PKT/3 are type 1 and B's purchase PKT/2 is type 2. In all three rows
        ' the contractor is the seller's name. Only PKT/1 is paid with 'zapłacono'; PKT/3, which
        ' has only a due date, stays 0 with empty info.
        Assert.Equal({"PKT/1 1 123.00 1 zapłacono PKT Sprzedawca 6610000001", "PKT/2 2 123.00 0  PKT Sprzedawca 6610000092", "PKT/3 1 123.00 0  PKT Sprzedawca 6610000001"}, rows.ToArray())
        ' Removes the test firms again; the tokens of other firms stay null.
        MainSql("delete from Firmy where frm_nip like '661000000_'")
    End Sub

    <Fact>
    Public Sub KsefInvoiceList_FiltersByTypeSellerAndDate_AndShowsTheClickedInvoice()
        UseMainDatabase()
        MainSql("delete from Invoices where inv_nr like 'PKT/L%'")
        AddKsefInvoice("PKT/L1", "1", LastMonth.AddDays(3))
        AddKsefInvoice("PKT/L2", "2", LastMonth.AddDays(5))
        ' L3 falls five days before last month and is expected to be left out of the first
        ' listing.
        AddKsefInvoice("PKT/L3", "2", LastMonth.AddDays(-5))
        WithForm1(Sub(f)
                      f.btnKSEF_Wiz.PerformClick()
                      Dim v = f.KSeF_Wizualizacja1
                      ' Reads invoice numbers from column 3, keeping only this test's rows, since
                      ' other invoices may be listed too.
                      Dim shown = Function() v.dgvListaFaktur.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(3).Value)).Where(Function(nr) nr.StartsWith("PKT/L")).ToArray()
                      Assert.Equal({"PKT/L1", "PKT/L2"}, shown())
                      ' The typed text is lower case but matches 'PKT Lista PKT/L2'.
                      v.txtKontrahentName.Text = "lista pkt/l2"
                      v.btnFiltruj.PerformClick()
                      Assert.Equal({"PKT/L2"}, shown())
                      v.txtKontrahentName.Text = ""
                      ' Unticking the sales box filters at once.
                      GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v.chkSprzedaz, {EventArgs.Empty})
                      Assert.False(v.chkSprzedaz.Checked)
                      ' Only L2, the type 2 invoice, remains.
                      Assert.Equal({"PKT/L2"}, shown())

                      Dim row = v.dgvListaFaktur.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value = "PKT/L2")
                      ' The row is made current before the click handler runs.
                      v.dgvListaFaktur.CurrentCell = row.Cells(3)
                      Dim click = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                      ' The protected OnCellClick is invoked through reflection for column 3 of
                      ' the row; no message box may appear.
                      Assert.Equal(0, ClosingMessages(Sub() click.Invoke(v.dgvListaFaktur, {New DataGridViewCellEventArgs(3, row.Index)})))
                      Assert.Equal("KSEF-PKT/L2", v.txtNrKSeF.Text)
                      Assert.Contains("<h1>Faktura PKT/L2</h1>", v.wvInvoice.Document)
                      Assert.Equal("PKT Lista PKT/L2", v.txtKontrahent.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceWindow_OpensOnDoubleClickInTheList_AndReopensWhereItWasLeft()
        UseMainDatabase()
        ' Removes an earlier run's row. The new invoice is a type 1 invoice dated the first day of
        ' last month.
        MainSql("delete from Invoices where inv_nr = 'PKT/W1'")
        AddKsefInvoice("PKT/W1", "1", LastMonth)
        WithForm1(Sub(f)
                      f.btnKSEF_Wiz.PerformClick()
                      Dim grid = f.KSeF_Wizualizacja1.dgvListaFaktur
                      ' Looks the row up on each call, then raises the grid's protected
                      ' double-click handler through reflection.
                      Dim doubleClick = Sub()
                                            Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value = "PKT/W1")
                                            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(3, row.Index)})
                                        End Sub
                      doubleClick()
                      ' My.Forms hands out the default instance. After Close disposes it, reading
                      ' it again creates a new form, which is why NotSame holds below.
                      Dim w = Global.RenraRex.My.MyProject.Forms.Wizualizacja
                      Assert.True(w.Visible)
                      Assert.Contains("Numer KSeF: KSEF-PKT/W1", w.wvInvoice.Document)
                      ' Position and size are changed before closing, so the reopened window can
                      ' be checked for the same bounds.
                      w.Location = New Point(40, 30)
                      w.Size = New Size(900, 700)
                      w.Close()
                      doubleClick()
                      Dim again = Global.RenraRex.My.MyProject.Forms.Wizualizacja
                      Assert.NotSame(w, again)
                      ' The new instance must open with the bounds the old one had when it was
                      ' closed.
                      Assert.Equal(New Rectangle(40, 30, 900, 700), again.Bounds)
                      again.Close()
                  End Sub)
    End Sub
End Class
