Module GlobalVarModule
    ''' <summary>
    ''' Shared directory paths, readable unqualified from anywhere in the project.
    ''' </summary>
    Public strDefDir, strDataDir As String
End Module
