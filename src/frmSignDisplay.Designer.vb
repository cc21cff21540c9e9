<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSignDisplay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSignDisplay))
        Me.AxSigPlus1 = New AxSIGPLUSLib.AxSigPlus
        Me.cmdLoadSig = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.lblEncCom = New System.Windows.Forms.Label
        Me.lblEncData = New System.Windows.Forms.Label
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxSigPlus1
        '
        Me.AxSigPlus1.Enabled = True
        Me.AxSigPlus1.Location = New System.Drawing.Point(12, 12)
        Me.AxSigPlus1.Name = "AxSigPlus1"
        Me.AxSigPlus1.OcxState = CType(resources.GetObject("AxSigPlus1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSigPlus1.Size = New System.Drawing.Size(264, 102)
        Me.AxSigPlus1.TabIndex = 0
        '
        'cmdLoadSig
        '
        Me.cmdLoadSig.Location = New System.Drawing.Point(12, 171)
        Me.cmdLoadSig.Name = "cmdLoadSig"
        Me.cmdLoadSig.Size = New System.Drawing.Size(121, 25)
        Me.cmdLoadSig.TabIndex = 1
        Me.cmdLoadSig.Text = "Load Signature"
        Me.cmdLoadSig.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(155, 171)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(121, 25)
        Me.cmdBack.TabIndex = 2
        Me.cmdBack.Text = "Back"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'lblEncCom
        '
        Me.lblEncCom.AutoSize = True
        Me.lblEncCom.Location = New System.Drawing.Point(12, 125)
        Me.lblEncCom.Name = "lblEncCom"
        Me.lblEncCom.Size = New System.Drawing.Size(0, 13)
        Me.lblEncCom.TabIndex = 3
        '
        'lblEncData
        '
        Me.lblEncData.AutoSize = True
        Me.lblEncData.Location = New System.Drawing.Point(12, 151)
        Me.lblEncData.Name = "lblEncData"
        Me.lblEncData.Size = New System.Drawing.Size(0, 13)
        Me.lblEncData.TabIndex = 4
        '
        'frmSignDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 206)
        Me.Controls.Add(Me.lblEncData)
        Me.Controls.Add(Me.lblEncCom)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdLoadSig)
        Me.Controls.Add(Me.AxSigPlus1)
        Me.Name = "frmSignDisplay"
        Me.Text = "frmSignDisplay"
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxSigPlus1 As AxSIGPLUSLib.AxSigPlus
    Friend WithEvents cmdLoadSig As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lblEncCom As System.Windows.Forms.Label
    Friend WithEvents lblEncData As System.Windows.Forms.Label
End Class
