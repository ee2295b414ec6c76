''' <summary>
''' Placeholder for the program's hidden-string store. The strings that the code reads through
''' DecodeString are not part of this repository, and this module decodes none of them: every call
''' raises NotSupportedException, so code that needs a hidden string stops there.
''' </summary>
Friend Module ResourceStrings

    Friend Function DecodeString(ByVal id As Integer) As String
        Throw New NotSupportedException("Hidden string " & id & " is not available.")
    End Function

End Module
