Imports System.Runtime.CompilerServices
Imports Microsoft.Extensions.DependencyInjection

''' <summary>
''' What the program supplies to the KSeF library's services, registered after
''' AddKsefInvoicesServices (KSEF.vb).
''' </summary>
Module PresentationServices

    ''' <summary>
    ''' Logging for the library's services; the text-box logger of the downloader, registered by
    ''' the caller before this, stays in place.
    ''' </summary>
    <Extension>
    Public Function AddPresentation(services As IServiceCollection) As IServiceCollection
        Return services.AddLogging()
    End Function
End Module
