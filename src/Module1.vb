''' <summary>
''' Holds a program-wide public string field, readable from any module.
''' </summary>
Module Module1
    Public strEncrypt As String = "ENCRYPTION_KEY_PLACEHOLDER"
End Module
