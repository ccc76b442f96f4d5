''' <summary>
''' Stand-in for the program's hidden string table. The real strings are hidden from readers and are
''' not decoded here: every call throws, so WindowPositionManager's own error handling takes over.
''' </summary>
Friend NotInheritable Class StringTable
    Public Shared Function dd(ByVal id As Integer) As String
        Throw New NotSupportedException("String " & id & " is hidden.")
    End Function
End Class
