Imports PelbeDor

Public Class BehorighetNyFTests
    Implements IDisposable

    Sub New()
        SampleData()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        SampleData()
    End Sub

    <Fact>
    Sub Spara_WritesChangedAndAddedUsersToBehorReg()
        NewFolder("PMN")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        meny.BehorighetB.PerformClick()
        Dim register As BehörighetNyF = OpenForm(Of BehörighetNyF)()
        Dim tabell As DataTable = register.BehorRegDGV.DataSource
        tabell.Select("UserID = 'lena'")(0)("TotCal") = True
        Dim ny As DataRow = tabell.NewRow()
        ny("UserID") = "nyanv"
        ny("Usernamn") = "Ny Användare"
        ny("UserPassword") = "ny1"
        ny("TotRed") = True
        tabell.Rows.Add(ny)
        register.SparaB.PerformClick()

        Assert.Equal("Ja", meny.GetNewBehorighet("nyanv"))
        Assert.True(MDlib.TotRed)
        Assert.False(MDlib.TotCal Or MDlib.MaxBehorighet)
        meny.GetNewBehorighet("lena")
        Assert.True(MDlib.TotCal)
    End Sub
End Class
