Namespace AnonMail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.WriteMailBTN = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'WriteMailBTN
        '
        Me.WriteMailBTN.Location = New System.Drawing.Point(12, 12)
        Me.WriteMailBTN.Name = "WriteMailBTN"
        Me.WriteMailBTN.Size = New System.Drawing.Size(100, 23)
        Me.WriteMailBTN.TabIndex = 0
        Me.WriteMailBTN.Text = "Write Mail"
        Me.WriteMailBTN.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 101)
        Me.Controls.Add(Me.WriteMailBTN)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AnonMail"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WriteMailBTN As System.Windows.Forms.Button
End Class
End Namespace
