''' <summary>
''' Writes its text into the default Form2 instance that Form1 shows, then reads it back.
''' </summary>
Public Class Form3
  Private Sub ButtonSaySomethingInForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaySomethingInForm2.Click
    Form2.TextBoxValue.Text = TextBoxValue.Text
    MessageBox.Show("This is what is in the textbox of form2: " & Form2.TextBoxValue.Text)
  End Sub
End Class
