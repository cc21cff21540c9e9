Public Class frmSignDisplay
    ''' <summary>
    ''' Fits the pad to the tablet's logical aspect ratio, then shows the stored settings.
    ''' </summary>
    Private Sub frmSignDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim padHeight As Integer, padWidth As Integer
        Dim refWidth As Integer, refHeight As Integer, wantHeight As Integer
        padHeight = AxSigPlus1.Height
        padWidth = AxSigPlus1.Width
        refWidth = AxSigPlus1.TabletLogicalXSize
        refHeight = AxSigPlus1.TabletLogicalYSize
        ' E.g. a width of 264 on a 2000 by 600 logical tablet gives 79.
        wantHeight = (padWidth * refHeight) / refWidth
        If wantHeight > padHeight Then
            'if wantHeight is out of tablet logicle size, object will not display anything.
            ' The pad grows to the wanted height; the form and the controls below move with it by
            ' fixed offsets.
            AxSigPlus1.Height = wantHeight
            Me.Height = wantHeight + 125
            cmdBack.Top = AxSigPlus1.Top + wantHeight + 52
            cmdLoadSig.Top = AxSigPlus1.Top + wantHeight + 52
            lblEncCom.Top = AxSigPlus1.Top + wantHeight + 12
            lblEncData.Top = AxSigPlus1.Top + wantHeight + 32
        End If
        lblEncCom.Text = "CompressionMode=" & intCompressionMode & ", EncryptionMode=" & intEncryptionMode
        lblEncData.Text = "Encryption Data:" & strEncData
    End Sub


    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        AxSigPlus1.ClearTablet()
        Me.Hide()
        Dim sigForm As New frmSign()
        sigForm.Show()
    End Sub

    ''' <summary>
    ''' Key data and both modes are applied before SigString, so the stored string is read with
    ''' them.
    ''' </summary>
    Private Sub cmdLoadSig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadSig.Click
        AxSigPlus1.AutoKeyStart() ' begin encryption
        AxSigPlus1.AutoKeyData = strEncData ' enter data
        AxSigPlus1.AutoKeyFinish() ' end encrytion and unlock SigString
        AxSigPlus1.SigCompressionMode = intCompressionMode ' set compression
        AxSigPlus1.EncryptionMode = intEncryptionMode ' set encryption
        AxSigPlus1.SigString = strSignature ' display Signature from stored variable

    End Sub
End Class
