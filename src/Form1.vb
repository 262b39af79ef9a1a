Public Class Form1

  Private frm2 As Form2 = Nothing

  Private Sub ButtonShowForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowForm2.Click
    InitAndShowFrm2()
  End Sub

  ''' <summary>
  ''' Closing a modeless form disposes it, so a closed frm2 is replaced by a new one and its earlier
  ''' text is lost. An open one is only raised, never shown twice.
  ''' </summary>
  Private Sub InitAndShowFrm2()
    If frm2 Is Nothing OrElse frm2.IsDisposed Then
      frm2 = Form2
    End If

    If Not (frm2.Visible) Then
      frm2.Show()
    Else
      frm2.BringToFront()
    End If
  End Sub

  Private Sub ButtonSayHelloOnForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSayHelloOnForm2.Click
    ' Just invoke a public method on the Form2
    InitAndShowFrm2()
    ' InitAndShowFrm2 runs first, so frm2 is never Nothing or disposed here.
    frm2.SayHello(EditBoxName.Text)
  End Sub

  Private Sub ButtonGetValueFromForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetValueFromForm2.Click
    InitAndShowFrm2()
    ' Form2 has a public property, so we can get the value from it
    EditBoxName.Text = frm2.SampleValue
  End Sub

  Private Sub ButtonSetValueOnForm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetValueOnForm2.Click
    InitAndShowFrm2()
    ' Form2 has a public property, so we can set the value
    frm2.SampleValue = EditBoxName.Text
  End Sub
End Class
