''' <summary>
''' Shows the main window and checks that it is visible and titled with the bare program name.
''' </summary>
Public Class DemarrageTests
    Inherits TestFenetres

    <Fact>
    Public Sub LaFenetrePrincipaleSOuvre()
        Ui(Sub()
               Principal.Show()
               Assert.True(Principal.Visible)
               Assert.Equal("ObteRio", Principal.Text)
           End Sub)
    End Sub
End Class
