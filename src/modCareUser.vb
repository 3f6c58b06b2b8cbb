''' <summary>
''' Keeps one user ID string visible to all code in the assembly.
''' </summary>
Module modCareUser
    Friend MUserID As String
End Module
