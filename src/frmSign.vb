Public Class frmSign
    Private Sub frmSign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxSigPlus1.TabletState = 1 ' capture from the pad
    End Sub

    ''' <summary>
    ''' Stores the key data, both modes and the signature read with them, then opens frmSignDisplay.
    ''' </summary>
    Private Sub cmdSaveSig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveSig.Click
        strEncData = txtEncData.Text
        intCompressionMode = nudComMode.Value
        intEncryptionMode = nudEncMode.Value
        AxSigPlus1.AutoKeyStart() ' begin encryption
        AxSigPlus1.AutoKeyData = strEncData ' enter data
        AxSigPlus1.AutoKeyFinish() ' end encryption
        AxSigPlus1.SigCompressionMode = intCompressionMode ' set compression
        AxSigPlus1.EncryptionMode = intEncryptionMode ' set encryption
        strSignature = AxSigPlus1.SigString ' store Signature
        Me.Hide()
        Dim displayForm As New frmSignDisplay()
        displayForm.Show()
    End Sub
End Class
