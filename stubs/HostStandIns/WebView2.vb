' Stands in for the WebView2 renderer (Microsoft.Web.WebView2.WinForms.WebView2), which needs the
' Windows-only Edge runtime: the control keeps the document it is given (NavigateToString, or the
' file that Source names) and shows it as plain text. EnsureCoreWebView2Async completes at once.
Imports System.ComponentModel
Imports System.IO

Namespace Microsoft.Web.WebView2.Core
    Public Class CoreWebView2Environment
    End Class
End Namespace

Namespace Microsoft.Web.WebView2.WinForms
    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly view As New TextBox With {.Multiline = True, .ReadOnly = True, .BorderStyle = BorderStyle.None,
            .ScrollBars = ScrollBars.Vertical, .BackColor = Color.White}
        Private _source As Uri

        Public Sub New()
            Controls.Add(view)
        End Sub

        ''' <summary>The last document given, as HTML; Text holds it as shown (plain text).</summary>
        Public ReadOnly Property Document As String = ""

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property ZoomFactor As Double = 1.0R

        Public Property DefaultBackgroundColor As Color
            Get
                Return view.BackColor
            End Get
            Set(value As Color)
                view.BackColor = value
            End Set
        End Property

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                Display(If(value IsNot Nothing AndAlso value.IsFile, File.ReadAllText(value.LocalPath), ""))
            End Set
        End Property

        Public Function EnsureCoreWebView2Async(Optional environment As Core.CoreWebView2Environment = Nothing) As Task
            Return Task.CompletedTask
        End Function

        Public Sub NavigateToString(htmlContent As String)
            Display(htmlContent)
        End Sub

        Private Sub Display(html As String)
            _Document = If(html, "")
            Text = HtmlText.ToPlainText(_Document)
            view.Text = Text
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            view.Bounds = ClientRectangle ' Mono lays out no docked child in a plain Control
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
