<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    Me.TextBoxValue = New System.Windows.Forms.TextBox()
    Me.ButtonSaySomethingInForm1 = New System.Windows.Forms.Button()
    Me.ButtonShowForm3 = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'TextBoxValue
    '
    Me.TextBoxValue.Location = New System.Drawing.Point(48, 92)
    Me.TextBoxValue.Name = "TextBoxValue"
    Me.TextBoxValue.Size = New System.Drawing.Size(188, 20)
    Me.TextBoxValue.TabIndex = 0
    '
    'ButtonSaySomethingInForm1
    '
    Me.ButtonSaySomethingInForm1.Location = New System.Drawing.Point(48, 118)
    Me.ButtonSaySomethingInForm1.Name = "ButtonSaySomethingInForm1"
    Me.ButtonSaySomethingInForm1.Size = New System.Drawing.Size(188, 23)
    Me.ButtonSaySomethingInForm1.TabIndex = 1
    Me.ButtonSaySomethingInForm1.Text = "Say something in Form1"
    Me.ButtonSaySomethingInForm1.UseVisualStyleBackColor = True
    '
    'ButtonShowForm3
    '
    Me.ButtonShowForm3.Location = New System.Drawing.Point(48, 147)
    Me.ButtonShowForm3.Name = "ButtonShowForm3"
    Me.ButtonShowForm3.Size = New System.Drawing.Size(188, 23)
    Me.ButtonShowForm3.TabIndex = 2
    Me.ButtonShowForm3.Text = "Show form3"
    Me.ButtonShowForm3.UseVisualStyleBackColor = True
    '
    'Form2
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(284, 262)
    Me.Controls.Add(Me.ButtonShowForm3)
    Me.Controls.Add(Me.ButtonSaySomethingInForm1)
    Me.Controls.Add(Me.TextBoxValue)
    Me.Name = "Form2"
    Me.Text = "Form2"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TextBoxValue As System.Windows.Forms.TextBox
  Friend WithEvents ButtonSaySomethingInForm1 As System.Windows.Forms.Button
  Friend WithEvents ButtonShowForm3 As System.Windows.Forms.Button
End Class
