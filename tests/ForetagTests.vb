Imports PelbeDor

''' <summary>
''' Reloads the sample data before and after each test, since the logins below depend on its users
''' and company.
''' </summary>
Public Class ForetagTests
    Implements IDisposable

    Sub New()
        SampleData()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        SampleData()
    End Sub

    <Fact>
    Sub LogIn_KnownUserGetsThePersonalMenuOfTheChosenCompany()
        NewFolder("PMN")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        Assert.NotNull(meny)
        ' A successful login leaves no Foretag window open beside the personal menu.
        Assert.Null(OpenForm(Of Foretag)())
        Assert.Equal("admin", meny.UserIDdL.Text)
        Assert.Equal("Exempelföretaget AB", meny.ForetagsnamnL.Text)
        Assert.Equal("KlientID:1001", meny.KlientIdl.Text)
    End Sub

    <Fact>
    Sub LogIn_WrongPasswordEmptyUserOrUnknownUserIsRefused()
        NewFolder("PMN")
        Using boxes As New MessageBoxes
            Assert.Null(LogIn("admin", "fel"))
            Assert.Null(LogIn("", ""))
            Assert.Null(LogIn("okand", ""))
            ' Each refused login shows one message box, which MessageBoxes counts and closes. Each
            ' also leaves its own Foretag window open, so there are three of each.
            Assert.Equal(3, boxes.Shown)
        End Using
        Assert.Equal(3, Application.OpenForms.OfType(Of Foretag)().Count())
    End Sub
End Class
