Imports PelbeDor

''' <summary>
''' Every test here reloads the sample company data before and after, so users changed through the
''' permission register never reach another test. Dispose closes the forms before reloading.
''' </summary>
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
        ' Editing through the bound DataTable changes lena's existing row in place, so the save
        ' must handle a changed row as well as the added one.
        tabell.Select("UserID = 'lena'")(0)("TotCal") = True
        register.NyB.PerformClick()
        Dim ny As DataGridViewRow = register.BehorRegDGV.CurrentRow
        ny.Cells("UserID").Value = "nyanv"
        ny.Cells("Usernamn").Value = "Ny Användare"
        ny.Cells("UserPassword").Value = "ny1"
        ny.Cells("TotRed").Value = True
        register.SparaB.PerformClick()

        ' GetNewBehorighet loads a user's flags into MDlib, so only TotRed is set for the new
        ' user. Reloading lena shows that her edited TotCal was saved too.
        Assert.Equal("Ja", meny.GetNewBehorighet("nyanv"))
        Assert.True(MDlib.TotRed)
        Assert.False(MDlib.TotCal Or MDlib.MaxBehorighet)
        meny.GetNewBehorighet("lena")
        Assert.True(MDlib.TotCal)
    End Sub
End Class
