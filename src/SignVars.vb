''' <summary>
''' Shared state read by frmSignDisplay to restore an encrypted signature.
''' </summary>
Module SignVars
    Public strSignature As String
    ''' <summary>
    ''' Passed as AutoKeyData before SigString is set.
    ''' </summary>
    Public strEncData As String
    Public intCompressionMode As Integer
    Public intEncryptionMode As Integer
End Module
