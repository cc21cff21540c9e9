<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSign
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSign))
        Me.AxSigPlus1 = New AxSIGPLUSLib.AxSigPlus
        Me.lblEncData = New System.Windows.Forms.Label
        Me.txtEncData = New System.Windows.Forms.TextBox
        Me.lblComMode = New System.Windows.Forms.Label
        Me.nudComMode = New System.Windows.Forms.NumericUpDown
        Me.lblEncMode = New System.Windows.Forms.Label
        Me.nudEncMode = New System.Windows.Forms.NumericUpDown
        Me.cmdSaveSig = New System.Windows.Forms.Button
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEncMode, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lblEncData
        '
        Me.lblEncData.AutoSize = True
        Me.lblEncData.Location = New System.Drawing.Point(12, 125)
        Me.lblEncData.Name = "lblEncData"
        Me.lblEncData.Size = New System.Drawing.Size(86, 13)
        Me.lblEncData.TabIndex = 1
        Me.lblEncData.Text = "Encryption Data:"
        '
        'txtEncData
        '
        Me.txtEncData.Location = New System.Drawing.Point(116, 122)
        Me.txtEncData.Name = "txtEncData"
        Me.txtEncData.Size = New System.Drawing.Size(160, 20)
        Me.txtEncData.TabIndex = 2
        '
        'lblComMode
        '
        Me.lblComMode.AutoSize = True
        Me.lblComMode.Location = New System.Drawing.Point(12, 151)
        Me.lblComMode.Name = "lblComMode"
        Me.lblComMode.Size = New System.Drawing.Size(97, 13)
        Me.lblComMode.TabIndex = 3
        Me.lblComMode.Text = "Compression Mode:"
        '
        'nudComMode
        '
        Me.nudComMode.Location = New System.Drawing.Point(116, 149)
        Me.nudComMode.Name = "nudComMode"
        Me.nudComMode.Size = New System.Drawing.Size(60, 20)
        Me.nudComMode.TabIndex = 4
        '
        'lblEncMode
        '
        Me.lblEncMode.AutoSize = True
        Me.lblEncMode.Location = New System.Drawing.Point(12, 177)
        Me.lblEncMode.Name = "lblEncMode"
        Me.lblEncMode.Size = New System.Drawing.Size(88, 13)
        Me.lblEncMode.TabIndex = 5
        Me.lblEncMode.Text = "Encryption Mode:"
        '
        'nudEncMode
        '
        Me.nudEncMode.Location = New System.Drawing.Point(116, 175)
        Me.nudEncMode.Name = "nudEncMode"
        Me.nudEncMode.Size = New System.Drawing.Size(60, 20)
        Me.nudEncMode.TabIndex = 6
        '
        'cmdSaveSig
        '
        Me.cmdSaveSig.Location = New System.Drawing.Point(155, 205)
        Me.cmdSaveSig.Name = "cmdSaveSig"
        Me.cmdSaveSig.Size = New System.Drawing.Size(121, 25)
        Me.cmdSaveSig.TabIndex = 7
        Me.cmdSaveSig.Text = "Save Signature"
        Me.cmdSaveSig.UseVisualStyleBackColor = True
        '
        'frmSign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 240)
        Me.Controls.Add(Me.cmdSaveSig)
        Me.Controls.Add(Me.nudEncMode)
        Me.Controls.Add(Me.lblEncMode)
        Me.Controls.Add(Me.nudComMode)
        Me.Controls.Add(Me.lblComMode)
        Me.Controls.Add(Me.txtEncData)
        Me.Controls.Add(Me.lblEncData)
        Me.Controls.Add(Me.AxSigPlus1)
        Me.Name = "frmSign"
        Me.Text = "frmSign"
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEncMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxSigPlus1 As AxSIGPLUSLib.AxSigPlus
    Friend WithEvents lblEncData As System.Windows.Forms.Label
    Friend WithEvents txtEncData As System.Windows.Forms.TextBox
    Friend WithEvents lblComMode As System.Windows.Forms.Label
    Friend WithEvents nudComMode As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEncMode As System.Windows.Forms.Label
    Friend WithEvents nudEncMode As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdSaveSig As System.Windows.Forms.Button
End Class
