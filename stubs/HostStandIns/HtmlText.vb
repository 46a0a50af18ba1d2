' Shared by the stand-ins that show HTML (WebView2, Guna2HtmlLabel): turns a document into the
' plain text it would read as (scripts, styles and tags dropped, entities decoded).
Imports System.Text.RegularExpressions

Friend Module HtmlText
    Function ToPlainText(html As String) As String
        If String.IsNullOrEmpty(html) Then Return ""
        Dim s = Regex.Replace(html, "<(script|style|head)\b.*?</\1\s*>|<!--.*?-->", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        s = Regex.Replace(s, "\s+", " ")
        s = Regex.Replace(s, "<br\s*/?>|</?(p|div|tr|li|ul|ol|table|h[1-6])\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "</t[dh]\s*>", vbTab, RegexOptions.IgnoreCase)
        s = System.Net.WebUtility.HtmlDecode(Regex.Replace(s, "<[^>]*>", ""))
        Dim lines = s.Split({vbCrLf}, StringSplitOptions.None).Select(Function(l) l.Trim(" "c, ControlChars.Tab, ChrW(160))).Where(Function(l) l <> "")
        Return String.Join(vbCrLf, lines)
    End Function
End Module
