Imports RenraRex.TLLAPI
Module Updater
    ''' <summary>
    ''' Holds the message from the most recent failure in any of the functions below. It is never
    ''' cleared on success, so read it only right after a False or -1 result.
    ''' </summary>
    Public Property LastExceptionDescription As String

    Public Function IsUpdateAvailable() As Boolean

        ' A server version of 4 returns True. A failed lookup returns -1, so it reports no update
        ' rather than raising an error.
        If GetLatestVersionNumber() > 3 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function DownloadUpdater() As Boolean
        'Download file from provided link and save it to temp folder as updater.exe
        'If yes - returns TRUE
        'If no - return FALSE with logged exception
        Dim SavePath As String = Paths.TemporaryUpdateDirectoryPath & "updater.exe"
        Dim WebServiceURL As String = "https://licensing.vendor.example/Update.aspx"
        Dim QueryString As String = $"fileid=0&productid=" & 1004 & "&hwid=" & Form1.HWID
        ' DownloadFile signals success with the exact string "OK". Any other text is treated as
        ' the error message.
        Dim Result As String = WebRequestManager.DownloadFile(WebServiceURL, SavePath, QueryString, "")
        If Result = "OK" Then
            Return True
        Else
            LastExceptionDescription = Result

            Return False
        End If

    End Function
    Public Function StartUpdater(Optional InstallerUpdate As Boolean = False) As Boolean

        ' Search for updater.exe in the temporary update folder
        Dim SearchPath As String = Paths.TemporaryUpdateDirectoryPath & "updater.exe"
        ' Chr(34) wraps the executable path in quotes so spaces in it survive argument parsing.
        Dim Args As String = $"/target=" & Chr(34)

        Args &= Paths.ApplicationExecutablePath
        Args &= Chr(34)
        Args &= " /product-name=" & Chr(34) & "RenraRex" & Chr(34) & " /autoupdate " & If(InstallerUpdate, "/installer-update ", "")
        Args &= " /product-id=" & 1004
        Args &= " /api-url=https://licensing.vendor.example/"
        Args &= " /hwid=" & Form1.HWID
        Try
            ' This expects DownloadUpdater to have saved the file at the same path first. A
            ' missing file throws here and is reported as False.
            Process.Start(SearchPath, Args)
            ' Exit runs only after the updater process has started, so the application is not
            ' closed when the launch fails.
            Application.Exit()


            Return True

        Catch ex As Exception
            LastExceptionDescription = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns current version from server.
    ''' </summary>
    ''' <returns>Current version from server</returns>
    Public Function GetLatestVersionNumber() As Integer

        Try
            Dim QueryString As String = $"qt=get-version&productid=" & 1004 & "&hwid=" & Form1.HWID
            Dim Result As String


            Result = WebRequestManager.MakeRequest("https://licensing.vendor.example/", QueryString, "")


            ' A non-numeric reply makes ToInt32 throw, which ends in the -1 result.
            Return Convert.ToInt32(Result)
        Catch ex As Exception
            LastExceptionDescription = ex.Message

            Return -1
        End Try

    End Function
End Module
