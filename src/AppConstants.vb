''' <summary>
''' LookupKey is a Shared field, not a Const, so code can reassign it.
''' </summary>
Public NotInheritable Class AppConstants

    ''' <summary>
    ''' Name of current program.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LookupKey As String = "JCam"
End Class
