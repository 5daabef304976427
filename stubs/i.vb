' Stand-in for the program's hidden string and resource tables, which are not in these sources:
' i.ai, ai and i18n.ai (one table of numeric ids, which Resources.GetText shares), RM.GetString
' (by name) and ascii (character codes). It decodes nothing: every lookup returns empty text, and
' ascii returns 0. i18n, Resources and RM reach it through Import items in src/RoBible.vbproj.
Module i

    Public Function ai(ByVal id As Integer) As String
        Return String.Empty
    End Function

    Public Function GetText(ByVal id As Integer) As String
        Return ai(id)
    End Function

    Public Function GetString(ByVal name As String) As String
        Return String.Empty
    End Function

    Public Function ascii(ByVal n As Integer) As Integer
        Return 0
    End Function

End Module
