' Stand-in for the hidden string table of DormeTo.HydrologicRisk.Tcev (compiled into that
' assembly). The real table hides the product's own text; this stand-in decodes nothing and
' returns an empty string for every index, so captions, number-format prefixes and key filters
' taken from it are blank.
Friend NotInheritable Class StringTable

    Private Sub New()
    End Sub

    Friend Shared Function rb(ByVal index As Integer) As String
        Return String.Empty
    End Function

    Friend Shared Function GetString(ByVal index As Integer) As String
        Return String.Empty
    End Function

End Class
