''' <summary>
''' Clicks the info button, checks that Form2 is visible and holds its placeholder text, and that it
''' is still visible after 300 ms of pumping. It then presses End and checks that the form is
''' hidden. The key-up is sent in a Finally so a failed pump never leaves End held down.
''' </summary>
Public Class AboutTests
    <Fact>
    Public Sub InfoOpensTheAboutTextAndEndClosesIt()
        Dim f As Form1 = Ui.Start()
        Try
            Ui.Click(f.MButton2)
            Dim about As Form2 = Global.White_Theme_Sample.My.MyProject.Forms.Form2
            Assert.True(about.Visible)
            Assert.Contains("Placeholder text for the about window.", about.TextBox1.Text)
            Ui.Pump(300)
            Assert.True(about.Visible)
            Ui.XdoLater(0, "keydown End").WaitForExit()
            Try
                Ui.Pump(500)
            Finally
                Ui.XdoLater(0, "keyup End").WaitForExit()
            End Try
            Assert.False(about.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
