<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: set a text box, click a button, read the result.
''' Each test runs its forms, and the default instances it reaches through My.Forms, on one thread
''' of its own, and closes every form it opened.
''' </summary>
Public Class FormsTests

  ''' <summary>
  ''' Runs body on a new single-threaded-apartment thread, which Windows Forms needs, and closes
  ''' every form left open there even if body throws. The exception is kept and rethrown on the test
  ''' thread, so the test fails with it. A background thread that has not finished after 30 seconds
  ''' fails the test and cannot keep the process alive.
  ''' </summary>
  Private Shared Sub OnUiThread(ByVal body As Action)
    Dim failure As Exception = Nothing
    Dim ui As New Threading.Thread(
      Sub()
        Try
          body()
        Catch ex As Exception
          failure = ex
        Finally
          ' ToArray copies the list first, because each Close removes a form from OpenForms while
          ' the loop runs.
          For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
          Next
        End Try
      End Sub)
    ui.IsBackground = True
    ui.SetApartmentState(Threading.ApartmentState.STA)
    ui.Start()
    Assert.True(ui.Join(30000), "the forms did not finish in time")
    ' Capture(...).Throw keeps the original stack trace instead of starting a new one here.
    If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
  End Sub

  Private Shared Function ShownForm1() As Form1
    ' Uses the My.Forms default instance, so the buttons' handlers reach this same Form1 through
    ' My.Forms.
    Dim f1 As Form1 = My.MyProject.Forms.Form1
    f1.Show()
    Return f1
  End Function

  Private Shared Function OpenOne(Of T As Form)() As T
    ' Single throws unless exactly one form of type T is open, so each lookup also checks that no
    ' duplicate was opened.
    Return Application.OpenForms.OfType(Of T)().Single()
  End Function

  <Fact>
  Public Sub StartRunsForm1AsMainFormUntilItCloses()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = My.MyProject.Forms.Form1
        Dim main As Form = Nothing
        ' Runs once Run has shown f1. It records the main form, then closes f1, which is what lets
        ' Run return.
        AddHandler f1.Shown,
          Sub()
            main = My.MyProject.Application.ApplicationContext.MainForm
            f1.ButtonShowForm2.PerformClick()
            f1.Close()
          End Sub
        ' Blocks in the message loop until the main form closes, so the assertions below see the
        ' closed form.
        My.MyProject.Application.Run(New String() {})
        Assert.Same(f1, main)
        Assert.True(f1.IsDisposed)
      End Sub)
  End Sub

  <Fact>
  Public Sub ShowForm2ShowsOneForm2AndANewOneOnceItIsClosed()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = ShownForm1()
        f1.ButtonShowForm2.PerformClick()
        Dim first As Form2 = OpenOne(Of Form2)()
        Assert.True(first.Visible)
        f1.ButtonShowForm2.PerformClick()
        Assert.Same(first, OpenOne(Of Form2)())

        ' Text typed into the first Form2 must not show up in the next one, so the empty text
        ' below proves a new instance was built.
        first.TextBoxValue.Text = "typed"
        first.Close()
        f1.ButtonShowForm2.PerformClick()
        Dim second As Form2 = OpenOne(Of Form2)()
        Assert.NotSame(first, second)
        Assert.Equal("", second.TextBoxValue.Text)
      End Sub)
  End Sub

  <Fact>
  Public Sub SayHelloOpensForm2AndGreetsTheName()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = ShownForm1()
        f1.EditBoxName.Text = "Alice"
        f1.ButtonSayHelloOnForm2.PerformClick()
        Assert.Equal("Hello Alice", OpenOne(Of Form2)().TextBoxValue.Text)
      End Sub)
  End Sub

  <Fact>
  Public Sub SetValueOnForm2CopiesForm1sText()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = ShownForm1()
        f1.EditBoxName.Text = "Bob"
        f1.ButtonSetValueOnForm2.PerformClick()
        Assert.Equal("Bob", OpenOne(Of Form2)().TextBoxValue.Text)
      End Sub)
  End Sub

  <Fact>
  Public Sub GetValueFromForm2ReadsWhatWasTypedThere()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = ShownForm1()
        f1.ButtonShowForm2.PerformClick()
        OpenOne(Of Form2)().TextBoxValue.Text = "Carol"
        f1.ButtonGetValueFromForm2.PerformClick()
        Assert.Equal("Carol", f1.EditBoxName.Text)
      End Sub)
  End Sub

  <Fact>
  Public Sub Form2SaysSomethingInTheShownForm1()
    OnUiThread(
      Sub()
        Dim f1 As Form1 = ShownForm1()
        f1.ButtonShowForm2.PerformClick()
        Dim f2 As Form2 = OpenOne(Of Form2)()
        f2.TextBoxValue.Text = "Dave"
        f2.ButtonSaySomethingInForm1.PerformClick()
        Assert.Equal("Dave", f1.EditBoxName.Text)
      End Sub)
  End Sub

  <Fact>
  Public Sub ShowForm3ShowsOneForm3AndANewOneOnceItIsClosed()
    OnUiThread(
      Sub()
        ShownForm1().ButtonShowForm2.PerformClick()
        Dim f2 As Form2 = OpenOne(Of Form2)()
        f2.ButtonShowForm3.PerformClick()
        Dim first As Form3 = OpenOne(Of Form3)()
        Assert.True(first.Visible)
        f2.ButtonShowForm3.PerformClick()
        Assert.Same(first, OpenOne(Of Form3)())

        ' Closing the default instance makes the next click build a different Form3 rather than
        ' show the closed one.
        first.Close()
        f2.ButtonShowForm3.PerformClick()
        Assert.NotSame(first, OpenOne(Of Form3)())
      End Sub)
  End Sub

  <Fact>
  Public Sub Form3SaysSomethingInForm2AndShowsIt()
    OnUiThread(
      Sub()
        ShownForm1().ButtonShowForm2.PerformClick()
        Dim f2 As Form2 = OpenOne(Of Form2)()
        f2.ButtonShowForm3.PerformClick()
        Dim f3 As Form3 = OpenOne(Of Form3)()
        f3.TextBoxValue.Text = "Erin"

        Dim messageBox As Form = Nothing
        ' If the click opens a modal window, PerformClick does not return until that window
        ' closes. This timer ticks on the modal loop of this thread every 100 ms. It closes the
        ' first open form that is not Form1, Form2 or Form3, then stops.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
          Sub()
            messageBox = Application.OpenForms.Cast(Of Form)().FirstOrDefault(
              Function(f) Not (TypeOf f Is Form1 OrElse TypeOf f Is Form2 OrElse TypeOf f Is Form3))
            If messageBox IsNot Nothing Then
              closer.Stop()
              messageBox.Close()
            End If
          End Sub
        closer.Start()
        f3.ButtonSaySomethingInForm2.PerformClick()
        ' Disposed here because the click has already returned, so polling is no longer needed.
        closer.Dispose()

        ' Proves a window other than the three forms was actually shown and closed.
        Assert.NotNull(messageBox)
        Assert.Equal("Erin", f2.TextBoxValue.Text)
      End Sub)
  End Sub
End Class
