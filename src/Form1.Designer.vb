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
    Me.ButtonShowForm2 = New System.Windows.Forms.Button()
    Me.EditBoxName = New System.Windows.Forms.TextBox()
    Me.ButtonSayHelloOnForm2 = New System.Windows.Forms.Button()
    Me.ButtonSetValueOnForm2 = New System.Windows.Forms.Button()
    Me.ButtonGetValueFromForm2 = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'ButtonShowForm2
    '
    Me.ButtonShowForm2.Location = New System.Drawing.Point(83, 27)
    Me.ButtonShowForm2.Name = "ButtonShowForm2"
    Me.ButtonShowForm2.Size = New System.Drawing.Size(232, 23)
    Me.ButtonShowForm2.TabIndex = 0
    Me.ButtonShowForm2.Text = "Show Form2"
    Me.ButtonShowForm2.UseVisualStyleBackColor = True
    '
    'EditBoxName
    '
    Me.EditBoxName.Location = New System.Drawing.Point(83, 83)
    Me.EditBoxName.Name = "EditBoxName"
    Me.EditBoxName.Size = New System.Drawing.Size(232, 20)
    Me.EditBoxName.TabIndex = 1
    '
    'ButtonSayHelloOnForm2
    '
    Me.ButtonSayHelloOnForm2.Location = New System.Drawing.Point(83, 120)
    Me.ButtonSayHelloOnForm2.Name = "ButtonSayHelloOnForm2"
    Me.ButtonSayHelloOnForm2.Size = New System.Drawing.Size(232, 23)
    Me.ButtonSayHelloOnForm2.TabIndex = 2
    Me.ButtonSayHelloOnForm2.Text = "Say hello on form2"
    Me.ButtonSayHelloOnForm2.UseVisualStyleBackColor = True
    '
    'ButtonSetValueOnForm2
    '
    Me.ButtonSetValueOnForm2.Location = New System.Drawing.Point(83, 149)
    Me.ButtonSetValueOnForm2.Name = "ButtonSetValueOnForm2"
    Me.ButtonSetValueOnForm2.Size = New System.Drawing.Size(232, 23)
    Me.ButtonSetValueOnForm2.TabIndex = 3
    Me.ButtonSetValueOnForm2.Text = "Set value on Form2"
    Me.ButtonSetValueOnForm2.UseVisualStyleBackColor = True
    '
    'ButtonGetValueFromForm2
    '
    Me.ButtonGetValueFromForm2.Location = New System.Drawing.Point(83, 178)
    Me.ButtonGetValueFromForm2.Name = "ButtonGetValueFromForm2"
    Me.ButtonGetValueFromForm2.Size = New System.Drawing.Size(232, 23)
    Me.ButtonGetValueFromForm2.TabIndex = 4
    Me.ButtonGetValueFromForm2.Text = "Get value from form2"
    Me.ButtonGetValueFromForm2.UseVisualStyleBackColor = True
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(399, 213)
    Me.Controls.Add(Me.ButtonGetValueFromForm2)
    Me.Controls.Add(Me.ButtonSetValueOnForm2)
    Me.Controls.Add(Me.ButtonSayHelloOnForm2)
    Me.Controls.Add(Me.EditBoxName)
    Me.Controls.Add(Me.ButtonShowForm2)
    Me.Name = "Form1"
    Me.Text = "Form1"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ButtonShowForm2 As System.Windows.Forms.Button
  Friend WithEvents EditBoxName As System.Windows.Forms.TextBox
  Friend WithEvents ButtonSayHelloOnForm2 As System.Windows.Forms.Button
  Friend WithEvents ButtonSetValueOnForm2 As System.Windows.Forms.Button
  Friend WithEvents ButtonGetValueFromForm2 As System.Windows.Forms.Button

End Class
