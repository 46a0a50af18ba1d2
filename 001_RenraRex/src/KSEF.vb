' Downloads invoices from the KSeF service for every firm listed in a grid, over a date and time
' range picked on the form, and stores each invoice both as an XML file and as a row in an OleDb
' database. A click starts a download on a fresh CancellationTokenSource, or cancels the one
' already running. The work runs as a chain of Result steps, and the token source is cleared when
' the chain ends. For each firm, the downloader gets options chosen from that row's environment,
' and each successful batch is written to disk and then inserted invoice by invoice. Log lines
' from any thread reach the text box through LogSafe.
Imports CSharpFunctionalExtensions
Imports Ksef.Invoices.Parsers
Imports Ksef.Invoices.Services
Imports Ksef.Invoices.Services.Downloader
Imports Ksef.Invoices.Services.Helpers
Imports Ksef.Invoices.Services.Options
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.Logging
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Public Class KSEF
    ''' <summary>
    ''' The same button both starts and cancels, because DownloadInvoices treats an existing token
    ''' source as a run in progress.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        uxLogField.Clear()
        DownloadInvoices()
    End Sub

    Private Sub DownloadInvoices()
        ' A Nothing _cts means no run is active. Otherwise this click only cancels the running
        ' download, and that run's continuation later resets _cts.
        If _cts Is Nothing Then
            _cts = New CancellationTokenSource()

        Else
            _cts.Cancel()
            Return
        End If
        ' Only the date part of the date pickers and the time part of the time pickers are used,
        ' so the to-picker's own 23:59:59 is ignored.
        Dim fromDate = uxDateFromField.Value.Date + uxTimeFromField.Value.TimeOfDay
        Dim toDate = uxDateToField.Value.Date + uxTimeToField.Value.TimeOfDay

        Dim request = New DownloadInvoicesRequest(fromDate, toDate, InvoiceDateTypes.InvoicingDate)
        ' Calling GetServices here also builds the provider that DownloadForFirms later reads
        ' straight from _services; without this call that field would still be Nothing.
        Dim invoicesDownloader As IKsefInvoicesDownloader = GetServices().GetRequiredService(Of IKsefInvoicesDownloader)()
        Dim downloadFunc = GetDownloadingFunction(request, _cts.Token)
        ' The chain is not awaited, so the click handler returns at once. BindTry turns an
        ' exception thrown by the download into a failed Result, which TapError then logs.
        Result.Success().
                Tap(Sub() LogSafe($"Rozpoczynam pobieranie faktur za okres od {fromDate:yyyy-MM-dd HH:mm:ss} do {toDate: yyyy-MM-dd HH:mm:ss}")).
                BindTry(downloadFunc).
                TapError(Sub(err) LogSafe($"Wystąpił błąd podczas pobierania faktur: {err}")).
                ContinueWith(
                Function(r)
                    ' The continuation may run off the UI thread, which is why it logs only
                    ' through LogSafe. Clearing _cts is what lets the next click start a new run.
                    If r.IsCanceled Then
                        LogSafe("Pobieranie anulowane")
                    End If
                    _cts = Nothing
                    LogSafe("Koniec.")
                    Return Task.CompletedTask
                End Function).ConfigureAwait(False)
    End Sub

    ''' <summary>
    ''' Wraps DownloadForFirms in a lambda so that it runs only when BindTry invokes it, inside
    ''' BindTry's exception handling.
    ''' </summary>
    Private Function GetDownloadingFunction(request As DownloadInvoicesRequest, cancellationToken As CancellationToken) As Func(Of Task(Of Result(Of IReadOnlyCollection(Of DownloadInvoiceResponse))))
        Return Function() DownloadForFirms(request, Me.dgvFirmyKSEF, cancellationToken)
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Lazily built by GetServices and reused for the life of the form.
    ''' </summary>
    Dim _services As IServiceProvider
    Public datareader As OleDbDataReader
    Private Function GetServices() As IServiceProvider
        If _services Is Nothing Then

            ' Relative paths used later, such as the certificate files and the Invoices folder,
            ' resolve against the executable's folder because of this call.
            Directory.SetCurrentDirectory(DirectoryHelpers.GetExecutingAssemblyDirectory)
            ' The text box logger is registered as the downloader's logger, so the service's own
            ' log output appears in the same field.
            _services = New ServiceCollection() _
            .AddSingleton(Of ILogger(Of IKsefInvoicesDownloader))(New TextBoxLogger(uxLogField)) _
            .AddKsefInvoicesServices() _
            .AddPresentation() _
            .BuildServiceProvider()
        End If
        Return _services
    End Function

    Private Sub KSEF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults the range to the whole previous month. In January, Month(Now) - 1 would be 0,
        ' so December of the previous year is used instead.
        If Month(Now) <> 1 Then
            uxDateFromField.Value = New Date(Year(Now), Month(Now) - 1, 1)
        Else
            uxDateFromField.Value = New Date(Year(Now) - 1, 12, 1)
        End If

        uxTimeFromField.Format = DateTimePickerFormat.Time
        uxTimeFromField.ShowUpDown = True
        ' Only the time of day matters for the time pickers, giving a default range from 00:00:00
        ' to 23:59:59.
        uxTimeFromField.Value = New Date(Year(Now), Month(Now), DateAndTime.Day(Now), 0, 0, 0)
        uxTimeToField.Format = DateTimePickerFormat.Time
        uxTimeToField.ShowUpDown = True
        uxTimeToField.Value = New Date(Year(Now), Month(Now), DateAndTime.Day(Now), 23, 59, 59)
        ' The first day of the current month minus one day is the last day of the previous month;
        ' in March this gives the last day of February.
        uxDateToField.Value = New Date(Year(Now), Month(Now), 1, 23, 59, 59).AddDays(-1)
    End Sub


    ''' <summary>
    ''' "TEST" and "DEMO" choose their own key files. Any other value, including an empty cell,
    ''' falls through to the production key.
    ''' </summary>
    Private Function GetCertificatePath(ksefEnvironment As String) As String
        If ksefEnvironment = "TEST" Then
            Return ".\Certificates\env_test_publicKey.pem"
        ElseIf ksefEnvironment = "DEMO" Then
            Return ".\Certificates\env_demo_publicKey.pem"
        End If
        Return ".\Certificates\env_prod_publicKey.pem"
    End Function

    ''' <summary>
    ''' Uses the same environment rule as GetCertificatePath, so a row's API URL and public key
    ''' always belong to the same environment.
    ''' </summary>
    Private Function GetURI(ksefEnvironment As String) As String
        If ksefEnvironment = "TEST" Then
            Return "https://ksef-test.mf.gov.pl/api"
        ElseIf ksefEnvironment = "DEMO" Then
            Return "https://ksef-demo.mf.gov.pl/api"
        End If
        Return "https://ksef.mf.gov.pl/api"
    End Function

    ''' <summary>
    ''' Non-Nothing while a download is running; DownloadInvoices uses it both as the cancel handle
    ''' and as the running flag.
    ''' </summary>
    Private _cts As CancellationTokenSource

    Private Sub DumpInvoices(invoices As IReadOnlyCollection(Of DownloadInvoiceResponse))
        ' Created under the current directory, which GetServices has set to the executable's
        ' folder. CreateDirectory also succeeds when the folder already exists.
        Dim dirInfo = System.IO.Directory.CreateDirectory("Invoices")
        LogSafe("Zapisywanie faktur na dysku")
        For Each invoice In invoices
            Dim filePath = Path.Combine(dirInfo.FullName, $"{invoice.Header.KsefReferenceNumber}.xml")
            ' Files are named by KSeF reference number and never overwritten, so downloading the
            ' same period again keeps the first copy.
            If Not (File.Exists(filePath)) Then
                IO.File.WriteAllText(filePath, invoice.Xml, System.Text.Encoding.UTF8)
            End If
        Next
    End Sub

    Private Sub LogSafe(message As String)
        ' Invoke runs the append on the UI thread and blocks the caller until it finishes, so log
        ' lines keep their order across threads.
        uxLogField.Invoke(New MethodInvoker(Sub() uxLogField.AppendText($"[{DateTime.Now:yyyy-MM-dd HH:mm:ss}] {message}{Environment.NewLine}")))
    End Sub

    Private Sub SaveInvoices(invoices As IReadOnlyCollection(Of DownloadInvoiceResponse))
        LogSafe("Zapisywanie faktur w bazie")
        For Each invoice In invoices
            ' OleDb parameters are positional. The 16 values in parameters must follow the order
            ' of the question marks, while firm_id, the download date, the description and the two
            ' flags are written as literals.
            Dim query As String = "insert into Invoices (inv_nr, inv_ksef_id, firm_id, inv_type, inv_XML, 
                inv_date_download, inv_NIP_wystawcy, inv_date_issue, inv_kontrahent_name,
                inv_netto, inv_vat, inv_brutto,  inv_kod_waluty, inv_account_nr, inv_due_date, inv_payment_info, inv_date_delivery, inv_description,
                inv_paid, inv_sent_to_accounting, inv_NKUP)
                values
                (?, ?, 1, ?, ?, GetDate(), "
            Dim parameters As New List(Of Object) From {invoice.Header.InvoiceReferenceNumber, invoice.Header.KsefReferenceNumber, CStr(invoice.Header.InvoiceGroup), invoice.Xml}

            Dim deserializedFaktura = XmlParser.Parse(Of XsdModels.Fa2.Faktura)(invoice.Xml)
            ' An invoice that can't be read is not saved; the others still are.
            If (Not deserializedFaktura.IsSuccess) Then
                MessageBox.Show(deserializedFaktura.ErrorMessage, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continue For
            End If

            ' The local time is turned into a string by the current culture. Year, Month and Day
            ' parse it back, and Mid(…, 11, 9) takes characters 11 to 19. For a 10-character date
            ' followed by a space and HH:mm:ss, this yields " HH:mm:ss", giving yyyy-MM-dd
            ' HH:mm:ss.
            Dim dateAddNew As String = deserializedFaktura.Value.Naglowek.DataWytworzeniaFa.ToLocalTime()
            Dim dateAdd As String = Year(dateAddNew) & "-" & Format(Month(dateAddNew), "00") & "-" & Format(DateAndTime.Day(dateAddNew), "00") & Mid(dateAddNew, 11, 9)
            Dim dateDelivery As String
            If deserializedFaktura.Value.Fa.P_6Specified Then
                dateDelivery = Year(deserializedFaktura.Value.Fa.P_6) & "-" & Format(Month(deserializedFaktura.Value.Fa.P_6), "00") & "-" & Format(DateAndTime.Day(deserializedFaktura.Value.Fa.P_6), "00")
            Else
                dateDelivery = ""
            End If
            Dim dueDate As String
            ' Only the first payment term is stored. An empty term list leaves dueDate as Nothing,
            ' which is later inserted as "".
            If deserializedFaktura.Value.Fa.Platnosc?.TerminPlatnosci IsNot Nothing Then
                For Each termin In deserializedFaktura.Value.Fa.Platnosc.TerminPlatnosci
                    dueDate = Year(termin.Termin) & "-" & Format(Month(termin.Termin), "00") & "-" & Format(DateAndTime.Day(termin.Termin), "00")
                    Exit For
                Next
            Else
                dueDate = ""
            End If
            Dim accountNr As String
            ' Several accounts give a marker text and no payment data gives another. Exactly one
            ' account stores its number, and an empty list leaves Nothing, which is inserted as
            ' "".
            If deserializedFaktura.Value.Fa.Platnosc?.RachunekBankowy IsNot Nothing AndAlso deserializedFaktura.Value.Fa.Platnosc.RachunekBankowy.Count > 1 Then
                accountNr = "wiele numerów"
            ElseIf deserializedFaktura.Value.Fa.Platnosc?.RachunekBankowy IsNot Nothing Then
                For Each account In deserializedFaktura.Value.Fa.Platnosc.RachunekBankowy
                    accountNr = account.NrRB
                Next
            Else
                accountNr = "brak numeru"
            End If

            Dim paymentDate As String = Nothing
            Dim paid As Integer = 0
            ' Without DataZaplaty the invoice counts as unpaid with an empty payment text. A
            ' DataZaplaty whose text equals the default DateTime value also counts as unpaid; any
            ' other value marks it paid with paid = 1.
            If deserializedFaktura.Value.Fa.Platnosc?.DataZaplaty IsNot Nothing Then
                paymentDate = Year(deserializedFaktura.Value.Fa.Platnosc.DataZaplaty) & "-" & Format(Month(deserializedFaktura.Value.Fa.Platnosc.DataZaplaty), "00") & "-" & Format(DateAndTime.Day(deserializedFaktura.Value.Fa.Platnosc.DataZaplaty), "00")
                If deserializedFaktura.Value.Fa.Platnosc.DataZaplaty.ToString <> "0001-01-01 00:00:00" Then
                    paymentDate = "zapłacono"
                    paid = 1
                Else
                    paymentDate = ""
                    paid = 0
                End If
            End If

            query = query & "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '', ?, 0, 0)"
            parameters.AddRange(New Object() {
                deserializedFaktura.Value.Podmiot1.DaneIdentyfikacyjne.NIP.ToString(),
                dateAdd,
                deserializedFaktura.Value.Podmiot1.DaneIdentyfikacyjne.Nazwa.ToString(),
                invoice.Header.net,
                invoice.Header.vat,
                invoice.Header.gross,
                deserializedFaktura.Value.Fa.KodWaluty.ToString(),
                accountNr,
                dueDate,
                paymentDate,
                dateDelivery,
                paid})


            Try

                ' The insert runs on its own STA thread. Join makes the invoices save one at a
                ' time, in order. A failed insert is handed back to be logged here.
                Dim saveError As Exception = Nothing
                Dim saveThread As New Threading.Thread(Sub()
                                                           Try
                                                               Dim command As OleDbCommand
                                                               command = New OleDbCommand(query, Form1.conn)
                                                               For Each value In parameters
                                                                   ' Nothing values are sent as empty strings rather
                                                                   ' than DBNull.
                                                                   command.Parameters.AddWithValue("?", If(value, ""))
                                                               Next
                                                               command.ExecuteNonQuery()
                                                           Catch ex As Exception
                                                               saveError = ex
                                                           End Try
                                                       End Sub)
                saveThread.SetApartmentState(Threading.ApartmentState.STA)
                saveThread.Start()
                saveThread.Join()
                If saveError IsNot Nothing Then Throw saveError

            Catch ex As Exception
                ' A failed insert is logged and the loop moves on to the next invoice.
                LogSafe($"Nie udało się zapisać faktury {invoice.Header.KsefReferenceNumber}: {ex.Message}")
            End Try

        Next
    End Sub

    ''' <summary>
    ''' Each grid row is one firm: column 2 holds the name, 3 the NIP, 4 the environment and 6 the
    ''' token. With an empty grid, the initial empty success is returned.
    ''' </summary>
    Private Async Function DownloadForFirms(request As DownloadInvoicesRequest, data As DataGridView, cancellationToken As CancellationToken) As Task(Of Result(Of IReadOnlyCollection(Of DownloadInvoiceResponse)))
        ' Relies on GetServices having run first, as it does in DownloadInvoices.
        Dim invoicesDownloader As IKsefInvoicesDownloader = _services.GetRequiredService(Of IKsefInvoicesDownloader)()
        Dim downloadResult As Result(Of IReadOnlyCollection(Of DownloadInvoiceResponse)) = Result.Success(CType(New List(Of DownloadInvoiceResponse), IReadOnlyCollection(Of DownloadInvoiceResponse)))
        For Each row As DataGridViewRow In data.Rows
            Dim firm_name = row.Cells(2).Value
            Dim nip = row.Cells(3).Value
            Dim token = row.Cells(6).Value
            Dim ksefEnvironment As String = row.Cells(4).Value
            Dim options As KsefOptions = New KsefOptions With {
           .BaseApiUrl = GetURI(ksefEnvironment),
           .AuthIdentifierValue = nip,
           .AuthToken = token,
           .PublicCertificateFilePath = GetCertificatePath(ksefEnvironment),
           .AuthIdentifierType = "onip"
           }

            LogSafe($"Rozpoczynam pobieranie faktur dla firmy: {firm_name}")
            ' The Tap steps run only on success, so a firm's invoices are saved to disk before the
            ' database, and a failed download writes nothing.
            downloadResult = Await invoicesDownloader.DownloadInvoices(request, options, cancellationToken).
                Tap(Sub(found) LogSafe($"Znaleziono: {found.Count} faktur")).Tap(AddressOf DumpInvoices).Tap(AddressOf SaveInvoices)
            ' downloadResult is replaced for each firm, so the value returned reflects only the
            ' last row. An earlier firm's failure is reported only by this log line.
            If downloadResult.IsFailure Then
                LogSafe($"Wystąpił błąd dla firmy: {firm_name}. {downloadResult.Error}")
            End If
        Next
        Return downloadResult
    End Function
End Class
