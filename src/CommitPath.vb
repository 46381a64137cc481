''' <summary>
''' Shares a folder path and a block of output text between forms.
''' </summary>
Module CommitPath

    Public currentpath As String
    Public output As String

End Module
