' Sends log output from a KSeF invoice downloader into a WinForms TextBox, and sets up a shared
' licensing interface with Polish text for its registration form. TextBoxLogger is handed to code
' that takes an ILogger for the downloader type, and each message it receives is appended to the
' box. TLLModule builds one TLLInterface when the module is first used, and LoadCustomTranslation
' replaces the form's strings on that same instance.
Imports TreeksLicensingLibrary2.EasyIntegration

''' <summary>
''' Only one concrete ILogger type is implemented, so it can be passed wherever a logger for the
''' downloader interface is expected.
''' </summary>
Public Class TextBoxLogger
    Implements Microsoft.Extensions.Logging.ILogger(Of Global.Ksef.Invoices.Services.Downloader.IKsefInvoicesDownloader)

    ''' <summary>
    ''' Set once by the constructor and used by every Log call, so the control must outlive the
    ''' logger.
    ''' </summary>
    Private _textBoxControl As System.Windows.Forms.TextBox

    Public Sub New(textBoxControl As TextBox)

        Me._textBoxControl = textBoxControl
    End Sub

    Public Sub Log(Of TState)(logLevel As Microsoft.Extensions.Logging.LogLevel, eventId As Microsoft.Extensions.Logging.EventId, state As TState, exception As Exception, formatter As Func(Of TState, Exception, String)) Implements Microsoft.Extensions.Logging.ILogger.Log
        ' Control.Invoke runs the lambda on the thread that owns the control and blocks the caller
        ' until it finishes, so log calls from worker threads are safe for the TextBox. A Warning
        ' whose formatter returns "done" appends "[Warning] done" and a newline.
        Me._textBoxControl.Invoke(Sub() 
                                          Me._textBoxControl.AppendText($"[{logLevel}] {formatter(state, exception)}{Environment.NewLine}")
                                      End Sub)
    End Sub

    ''' <summary>
    ''' Every level, Trace included, passes this check, so filtering can only happen outside this
    ''' class.
    ''' </summary>
    Public Function IsEnabled(logLevel As Microsoft.Extensions.Logging.LogLevel) As Boolean Implements Microsoft.Extensions.Logging.ILogger.IsEnabled
        Return True
    End Function


    ''' <summary>
    ''' Scopes are not tracked; the state is ignored and no disposable is returned.
    ''' </summary>
    Public Function BeginScope(Of TState)(state As TState) As IDisposable Implements Microsoft.Extensions.Logging.ILogger.BeginScope

        Return Nothing
    End Function
End Class

Module TLLModule
    Private bytInitChunk() As Byte = {0} ' LICENSING_INIT_CHUNK_PLACEHOLDER
    ''' <summary>
    ''' Created when the module is first accessed and shared by all callers through this public
    ''' field.
    ''' </summary>
    Public tlli As New TLLInterface(bytInitChunk, "LICENSING_KEY_PLACEHOLDER", False) ' Initialize the TLLInterface with the licensing library

    Public Sub LoadCustomTranslation()
        ' Clearing first lets repeated calls reset the list instead of appending a second set.
        tlli.RegistrationFormTranslations.Clear()

        ' The entries have no keys, so each string's position appears to pair it with a form
        ' element; inserting or removing one would shift everything after it.
        tlli.RegistrationFormTranslations.Add("Licencja aktywowana. You can enter new license below.")
        tlli.RegistrationFormTranslations.Add("Hardware ID: ")
        tlli.RegistrationFormTranslations.Add(" (kliknij dwukrotnie by skopiować)")
        tlli.RegistrationFormTranslations.Add("Szukam licencji online. Poczekaj chwilę.")
        tlli.RegistrationFormTranslations.Add("Licencja została automatycznie aktywowana")
        tlli.RegistrationFormTranslations.Add("Zamknij")
        tlli.RegistrationFormTranslations.Add("Wprowadź klucz licencyjny")
        tlli.RegistrationFormTranslations.Add("Poczekaj chwilę...")
        tlli.RegistrationFormTranslations.Add("Licencja została aktywowana, dziękujemy!")
        tlli.RegistrationFormTranslations.Add("Nie można się teraz połączyć z serwerem licencyjnym. Czy chcesz spróbować wykonać aktywację offline?")
        tlli.RegistrationFormTranslations.Add("W celu aktywacji należy podać poprawny adres email.")
        tlli.RegistrationFormTranslations.Add("All files (*.*)")
        ' Same text as an earlier entry, kept here because it fills a separate slot in the list.
        tlli.RegistrationFormTranslations.Add("Poczekaj chwilę...")
        tlli.RegistrationFormTranslations.Add("E-mail")
        tlli.RegistrationFormTranslations.Add("Serial number")
        tlli.RegistrationFormTranslations.Add("Anuluj")
        tlli.RegistrationFormTranslations.Add("Zarejestruj")
        tlli.RegistrationFormTranslations.Add("Kup licencję")
        tlli.RegistrationFormTranslations.Add("Wgraj plik z licencją")
        tlli.RegistrationFormTranslations.Add("Dane licencji")
        tlli.RegistrationFormTranslations.Add("Pokaż więcej opcji")
        tlli.RegistrationFormTranslations.Add("Przenieś...")
        tlli.RegistrationFormTranslations.Add("Offline...")
        tlli.RegistrationFormTranslations.Add("Automatyczna...")
        tlli.RegistrationFormTranslations.Add("Skasuj licencję")
        tlli.RegistrationFormTranslations.Add("Kopiuj ID")
        tlli.RegistrationFormTranslations.Add("Licencja został zdezaktywowana.")
        tlli.RegistrationFormTranslations.Add("Licencja została usunięta.")
        tlli.RegistrationFormTranslations.Add("Hardware ID został skopiowany do schowka.")
        tlli.RegistrationFormTranslations.Add("Jak?")
        tlli.RegistrationFormTranslations.Add("Licencja jest aktywna. Posiadacz:")

        tlli.RegistrationFormTranslations.Add("Jak aktywować licencję offline")
        tlli.RegistrationFormTranslations.Add("1. Zapisz hardware ID:")

        tlli.RegistrationFormTranslations.Add("2. Zapisz adres do aktywacji produktu:")

        tlli.RegistrationFormTranslations.Add("3. Z dowolnego komputera podłączonego do Internetu wejdź na stronę aktywacji, wpisz Hardware ID oraz adres email i pobierz plik licencji.")

        tlli.RegistrationFormTranslations.Add("4. Skopiuj plik licencji na komputer ten komputer i zarejestruj go.")
    End Sub


End Module
