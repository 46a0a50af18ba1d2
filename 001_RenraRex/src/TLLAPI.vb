Namespace TLLAPI

    ''' <summary>
    ''' Places the updater uses: the folder it is downloaded to and the program it replaces.
    ''' </summary>
    Public Class Paths
        ''' <summary>
        ''' Ends with a separator: the callers append the file name.
        ''' </summary>
        Public Shared ReadOnly Property TemporaryUpdateDirectoryPath As String
            Get
                Return IO.Path.Combine(IO.Path.GetTempPath(), "RenraRexUpdate") & IO.Path.DirectorySeparatorChar
            End Get
        End Property

        Public Shared ReadOnly Property ApplicationExecutablePath As String
            Get
                Return Application.ExecutablePath
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Plain HTTP GET requests to the update server, the query string appended to the address.
    ''' The last argument (form data) is always empty in the callers and is not sent.
    ''' </summary>
    Public Class WebRequestManager
        Public Shared Function MakeRequest(url As String, queryString As String, postData As String) As String
            Using client As New Net.WebClient()
                Return client.DownloadString(url & "?" & queryString)
            End Using
        End Function

        ''' <summary>
        ''' Returns "OK" once the file is written, otherwise the error message.
        ''' </summary>
        Public Shared Function DownloadFile(url As String, savePath As String, queryString As String, postData As String) As String
            Try
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(savePath))
                Using client As New Net.WebClient()
                    client.DownloadFile(url & "?" & queryString, savePath)
                End Using
                Return "OK"
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function
    End Class
End Namespace
