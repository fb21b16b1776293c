' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' Style sheet rules (CSS text with a name) and the CSS declaration parser the controls' Style uses.

Namespace DDCssLib

    ''' <summary>A named style: CSS declarations, optionally based on another named rule. The layout
    ''' reads only each control's own Style, so the rule keeps nothing.</summary>
    Public Class StyleSheetRule
        Public Sub New(cssText As String, name As String)
        End Sub

        Public Sub New(cssText As String, name As String, basedOn As String)
        End Sub

        ''' <summary>Parses "name: value; name: value" (names lower-cased, ignoring case on lookup).</summary>
        Public Shared Function Parse(css As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part In If(css, "").Split(";"c)
                Dim colon = part.IndexOf(":"c)
                If colon > 0 Then result(part.Substring(0, colon).Trim().ToLowerInvariant()) = part.Substring(colon + 1).Trim()
            Next
            Return result
        End Function
    End Class

End Namespace
