' Plain stand-in for the report engine (GrapeCity ActiveReports), written from the program's calls.
' Style sheet rules (CSS text with a name) and the CSS declaration parser the controls' Style uses.

Namespace DDCssLib

    ''' <summary>A named style: CSS declarations, optionally based on another named rule.</summary>
    Public Class StyleSheetRule
        Public Sub New(cssText As String, name As String)
            Me.New(cssText, name, Nothing)
        End Sub

        Public Sub New(cssText As String, name As String, basedOn As String)
            Me.CssText = If(cssText, "")
            Me.Name = name
            Me.BasedOn = basedOn
        End Sub

        Public ReadOnly Property CssText As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property BasedOn As String

        ''' <summary>The declarations of the rule, e.g. "font-size" -> "10pt".</summary>
        Public Function GetDeclarations() As Dictionary(Of String, String)
            Return Parse(CssText)
        End Function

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

    ''' <summary>The report's style sheet: its rules, found by name.</summary>
    Public Class StyleSheet
        Inherits Collection(Of StyleSheetRule)

        Default Public Overloads ReadOnly Property Item(name As String) As StyleSheetRule
            Get
                Return Me.FirstOrDefault(Function(r) String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace
