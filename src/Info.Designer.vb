<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
 Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
 Me.Button1 = New System.Windows.Forms.Button()
 Me.SuspendLayout()
 '
 'RichTextBox1
 '
 Me.RichTextBox1.Location = New System.Drawing.Point(12, 12)
 Me.RichTextBox1.Name = "RichTextBox1"
 Me.RichTextBox1.Size = New System.Drawing.Size(157, 123)
 Me.RichTextBox1.TabIndex = 1
 Me.RichTextBox1.Text = "Version 1.1" & Global.Microsoft.VisualBasic.ChrW(10) & "29/04/2021" & Global.Microsoft.VisualBasic.ChrW(10) & "Copyright " & Global.Microsoft.VisualBasic.ChrW(10) & "Sample Studio" & Global.Microsoft.VisualBasic.ChrW(10) & "Jane Doe" & Global.Microsoft.VisualBasic.ChrW(10) & "www.sample-studio.example"
 '
 'Button1
 '
 Me.Button1.Location = New System.Drawing.Point(118, 156)
 Me.Button1.Name = "Button1"
 Me.Button1.Size = New System.Drawing.Size(75, 23)
 Me.Button1.TabIndex = 2
 Me.Button1.Text = "Button1"
 Me.Button1.UseVisualStyleBackColor = True
 '
 'Info
 '
 Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
 Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
 Me.BackColor = System.Drawing.SystemColors.ControlLightLight
 Me.ClientSize = New System.Drawing.Size(205, 191)
 Me.Controls.Add(Me.Button1)
 Me.Controls.Add(Me.RichTextBox1)
 Me.Name = "Info"
 Me.Text = "Info"
 Me.ResumeLayout(False)

End Sub

    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Button1 As Button
End Class
