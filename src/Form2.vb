''' <summary>
''' Lets other forms read and write its text box through SayHello and SampleValue, keeps one
''' reusable Form3, and pushes its text into Form1's default instance.
''' </summary>
Public Class Form2

  Private frm3 As Form3 = Nothing

  Private Sub InitAndShowFrm3()
    ' Closing disposes the form, so a closed Form3 is replaced; an open one is just brought
    ' forward.
    If frm3 Is Nothing OrElse frm3.IsDisposed Then
      frm3 = New Form3
    End If

    If Not (frm3.Visible) Then
      frm3.Show()
    Else
      frm3.BringToFront()
    End If
  End Sub

  Public Sub SayHello(ByVal name As String)
    TextBoxValue.Text = "Hello " & name
  End Sub

  Public Property SampleValue() As String
    Get
      Return TextBoxValue.Text
    End Get
    Set(ByVal value As String)
      TextBoxValue.Text = value
    End Set
  End Property

  Private Sub ButtonSaySomethingInForm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaySomethingInForm1.Click
    ' Put the text from the textbox in this form into the text box in form1
    Form1.EditBoxName.Text = TextBoxValue.Text
  End Sub

  Private Sub ButtonShowForm3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowForm3.Click
    InitAndShowFrm3()
  End Sub
End Class
