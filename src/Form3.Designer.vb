<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
    Me.ButtonSaySomethingInForm2 = New System.Windows.Forms.Button()
    Me.TextBoxValue = New System.Windows.Forms.TextBox()
    Me.SuspendLayout()
    '
    'ButtonSaySomethingInForm2
    '
    Me.ButtonSaySomethingInForm2.Location = New System.Drawing.Point(37, 126)
    Me.ButtonSaySomethingInForm2.Name = "ButtonSaySomethingInForm2"
    Me.ButtonSaySomethingInForm2.Size = New System.Drawing.Size(211, 23)
    Me.ButtonSaySomethingInForm2.TabIndex = 0
    Me.ButtonSaySomethingInForm2.Text = "Say something in Form2"
    Me.ButtonSaySomethingInForm2.UseVisualStyleBackColor = True
    '
    'TextBoxValue
    '
    Me.TextBoxValue.Location = New System.Drawing.Point(37, 89)
    Me.TextBoxValue.Name = "TextBoxValue"
    Me.TextBoxValue.Size = New System.Drawing.Size(211, 20)
    Me.TextBoxValue.TabIndex = 1
    '
    'Form3
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(284, 262)
    Me.Controls.Add(Me.TextBoxValue)
    Me.Controls.Add(Me.ButtonSaySomethingInForm2)
    Me.Name = "Form3"
    Me.Text = "Form3"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ButtonSaySomethingInForm2 As System.Windows.Forms.Button
  Friend WithEvents TextBoxValue As System.Windows.Forms.TextBox
End Class
