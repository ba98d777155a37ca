Imports System.Text.RegularExpressions

Namespace Utilities
    ''' <summary>
    ''' Renders the description tokens ($icon$, $blank_line$, $bold$...$bold_end$ and link tokens
    ''' such as $help$) into plain label text.
    ''' </summary>
    Public Class RichLabel
        Public Const ICON As String = ChrW(&H25A0)

        ''' <summary>
        ''' A link token becomes its word, followed by its address when one is given.
        ''' </summary>
        Public Shared Function Render(text As String, Optional links As Dictionary(Of String, String) = Nothing) As String
            text = text.Replace("$icon$", ICON).Replace("$blank_line$", String.Empty).Replace("$bold$", " ").Replace("$bold_end$", " ")
            If links IsNot Nothing Then
                For Each link In links
                    text = text.Replace(link.Key, link.Key.Trim("$"c) & " (" & link.Value & ")")
                Next
            End If
            Return Regex.Replace(text, "\$(\w+)\$", "$1")
        End Function

        ''' <summary>
        ''' The description, then a blank line and the help text with its links.
        ''' </summary>
        Public Shared Function FormatRichLabel(text As String, helpText As String, links As Dictionary(Of String, String)) As String
            Return Render(text) & vbNewLine & vbNewLine & Render(helpText, links)
        End Function

        ''' <summary>
        ''' The parts of a description joined by single spaces.
        ''' </summary>
        Public Shared Function FormatRichSubTitle(ParamArray parts As String()) As String
            Return Render(String.Join(" ", parts.Select(Function(part) part.Trim())))
        End Function
    End Class
End Namespace
