''' <summary>
''' Checks Form1 as Ui.Start leaves it: visible with its title text, the Team1Class1 side window
''' shown against Form1's top-right corner, six tabs that each hold controls, and txtHostName and
''' MButton21 placed on TabPage4.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithSideWindowAndFilledTabs()
        Dim f As Form1 = Ui.Start()
        Try
            Assert.True(f.Visible)
            Assert.Equal("MW3 DedServer Configurator V1.1 By.SampleAuthor /  SampleTeam.", f.MTheme1.Text)
            Dim side As Team1Class1 = Global.White_Theme_Sample.My.MyProject.Forms.Team1Class1
            Assert.True(side.Visible)
            Assert.Equal(New Point(f.Right, f.Top), side.Location)
            Assert.Equal(6, f.GameSettings.TabPages.Count)
            For Each page As TabPage In f.GameSettings.TabPages
                Assert.NotEmpty(page.Controls)
            Next
            Assert.Same(f.TabPage4, f.txtHostName.Parent)
            Assert.Same(f.TabPage4, f.MButton21.Parent)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
