' A plain stand-in for Microsoft Word, which can't run here (there is no COM). It has only the
' members that the program calls, under Word's own names. A document that it saves is a small
' HTML page, each character in a <span> of its own colour; any other file is read as plain text
' with every character black.
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions

<ProgId("Word.Application")>
Public Class Application
    Public ReadOnly Property Documents As New Documents

    Public Sub Quit()
    End Sub
End Class

Public Class Documents
    Public Function Open(ByVal FileName As String) As Document
        Return New Document(File.ReadAllText(FileName))
    End Function
End Class

Public Class Document
    Public ReadOnly Property Characters As New Characters

    Friend Sub New(ByVal strText As String)
        If strText.StartsWith("<html>") Then
            For Each span As Match In Regex.Matches(strText, "<span style=""color:#([0-9a-f]{6})"">(.*?)</span>", RegexOptions.Singleline)
                Dim intRgb As Integer = Convert.ToInt32(span.Groups(1).Value, 16)
                ' #rrggbb holds red first; Word's colour holds red in the low byte.
                Characters.Add(WebUtility.HtmlDecode(span.Groups(2).Value), (intRgb >> 16) Or (intRgb And &HFF00) Or ((intRgb And &HFF) << 16))
            Next
        Else
            For Each chrText As Char In strText
                Characters.Add(chrText, 0)
            Next
        End If
    End Sub

    Public Sub SaveAs(ByVal FileName As String)
        Dim sbPage As New StringBuilder("<html><body><pre>")
        For i As Integer = 1 To Characters.Count
            Dim intColor As Integer = Characters(i).Font.Color
            sbPage.AppendFormat("<span style=""color:#{0:x2}{1:x2}{2:x2}"">{3}</span>", intColor And &HFF, (intColor >> 8) And &HFF, (intColor >> 16) And &HFF, WebUtility.HtmlEncode(Characters(i).Text))
        Next
        File.WriteAllText(FileName, sbPage.Append("</pre></body></html>").ToString())
    End Sub

    Public Sub Close()
    End Sub
End Class

Public Class Characters
    Private ReadOnly lstRanges As New List(Of Range)

    Public ReadOnly Property Count As Integer
        Get
            Return lstRanges.Count
        End Get
    End Property

    ' 1-based, as in Word.
    Default Public ReadOnly Property Item(ByVal Index As Integer) As Range
        Get
            Return lstRanges(Index - 1)
        End Get
    End Property

    Friend Sub Add(ByVal strText As String, ByVal intColor As Integer)
        Dim objRange As New Range With {.Text = strText}
        objRange.Font.Color = intColor
        lstRanges.Add(objRange)
    End Sub
End Class

Public Class Range
    Public Property Text As String
    Public ReadOnly Property Font As New Font
End Class

Public Class Font
    ' Red + green * 256 + blue * 65536, 0 for black.
    Public Property Color As Integer
End Class
