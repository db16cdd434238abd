Namespace HLSimLE
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class HLSim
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
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.btnRecord = New System.Windows.Forms.Button()
            Me.btnHelpLanguage = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'btnRecord
            '
            Me.btnRecord.Location = New System.Drawing.Point(12, 12)
            Me.btnRecord.Name = "btnRecord"
            Me.btnRecord.Size = New System.Drawing.Size(110, 28)
            Me.btnRecord.TabIndex = 0
            Me.btnRecord.Text = "Record..."
            Me.btnRecord.UseVisualStyleBackColor = True
            '
            'btnHelpLanguage
            '
            Me.btnHelpLanguage.Location = New System.Drawing.Point(12, 46)
            Me.btnHelpLanguage.Name = "btnHelpLanguage"
            Me.btnHelpLanguage.Size = New System.Drawing.Size(110, 28)
            Me.btnHelpLanguage.TabIndex = 1
            Me.btnHelpLanguage.Text = "Help Language..."
            Me.btnHelpLanguage.UseVisualStyleBackColor = True
            '
            'HLSim
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(134, 86)
            Me.Controls.Add(Me.btnHelpLanguage)
            Me.Controls.Add(Me.btnRecord)
            Me.Name = "HLSim"
            Me.Text = "HLSim"
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents btnRecord As System.Windows.Forms.Button
        Friend WithEvents btnHelpLanguage As System.Windows.Forms.Button
    End Class
End Namespace
