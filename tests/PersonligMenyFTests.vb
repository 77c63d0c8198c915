Imports PelbeDor

''' <summary>
''' Every test reloads the sample data before and after, because several of them change BehorReg or
''' PersMenyReg, either with SQL or through the menu.
''' </summary>
Public Class PersonligMenyFTests
    Implements IDisposable

    Sub New()
        SampleData()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        SampleData()
    End Sub

    ''' <summary>
    ''' Pairs each checkbox on the menu with the control named like it with "CB" replaced by "B".
    ''' For example, OLF09CB gives OLF09B.
    ''' </summary>
    Function Knappar(meny As PersonligMenyF) As IEnumerable(Of Button)
        Return meny.Controls.OfType(Of CheckBox)().Select(Function(ruta) CType(meny.Controls(ruta.Name.Replace("CB", "B")), Button))
    End Function

    <Fact>
    Sub Load_ShowsCompanyVersionsAndAdminControlsOnlyForMaxBehorighet()
        NewFolder("PMN")
        ' The older LAB version written here must appear in LABVerL, while OLF keeps the version
        ' NewFolder wrote, so each label follows its own cfg file.
        IO.File.WriteAllText(Folder & "LABVersion.cfg", "LABversion=20250101")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        Assert.Equal("Exempelföretaget AB", meny.Gnamn.Text)
        Assert.Equal("ODBCsource:DradariaODBC", meny.odbcsource.Text)
        Assert.Equal("Databasnamn:DradariaDemo", meny.databas.Text)
        Assert.Equal("MenyVer: " & MDlib.mversion, meny.Ver.Text)
        Assert.Equal("Anna Admin", meny.UserNamnL.Text)
        Assert.Equal("Ver: 20260501", meny.OLFVerL.Text)
        Assert.Equal("Ver: 20250101", meny.LABVerL.Text)
        ' Only admin, who has MaxBehorighet, gets the user list and the new and permission
        ' buttons. lena's login below hides all three.
        Assert.Equal({"admin", "lena"}, meny.UserIDCB.Items.Cast(Of String)().OrderBy(Function(u) u))
        Assert.True(meny.UserIDCB.Visible And meny.NyB.Visible And meny.BehorighetB.Visible)
        meny.Close()

        meny = LogIn("lena", "lena1")
        Assert.False(meny.UserIDCB.Visible Or meny.NyB.Visible Or meny.BehorighetB.Visible)
    End Sub

    <Fact>
    Sub Permissions_FollowTheUsersFlagsAndRedRefusesWithoutThem()
        NewFolder("PMN")
        ' Setting MOLFKundres for lena is what enables OLF03B. The other expectations follow her
        ' sample-data flags, and every RED button stays disabled.
        Sql("UPDATE DradariaDemo.BehorReg SET MOLFKundres = 1 WHERE UserID = 'lena'")
        Dim meny As PersonligMenyF = LogIn("lena", "lena1")
        Assert.True(meny.LABStartB.Enabled And meny.LAB05B.Enabled And meny.RECStartB.Enabled And meny.REC02B.Enabled)
        Assert.True(meny.OLF01B.Enabled And meny.OLF04B.Enabled And meny.OLF03B.Enabled)
        Assert.False(meny.OLFStartB.Enabled Or meny.OLF02B.Enabled Or meny.OLF07B.Enabled Or meny.CALStartB.Enabled)
        Assert.False(meny.REDStartB.Enabled Or meny.RED01B.Enabled)
        ' The product-price permission gives the product register (OLF02B), not the customer ledger.
        MDlib.MOLFKundres = False
        MDlib.BOLFBegProdpriser = True
        ' Huvud applies the flags again from MDlib, so the changes made in memory show without a
        ' new login.
        meny.Huvud.PerformClick()
        Assert.True(meny.OLF02B.Enabled)
        Assert.False(meny.OLF03B.Enabled)

        ' The button is enabled by hand so that its click runs. Without RED permission, the click
        ' must show exactly one refusal box.
        meny.RED01B.Enabled = True
        Using boxes As New MessageBoxes
            meny.RED01B.PerformClick()
            Assert.Equal(1, boxes.Shown)
        End Using
        ' Started(0) returns at once because any length is at least zero. The second of sleep
        ' first gives a module started by mistake time to write its line.
        Threading.Thread.Sleep(1000)
        Assert.Empty(Started(0))
    End Sub

    <Fact>
    Sub LaunchButtons_StartTheModuleWithTheUserAndTarget()
        NewFolder("PMN")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        ' Modules start on their own, so each round waits for one more log line before the next
        ' click. This keeps started.log in click order.
        Dim knappar As Button() = {meny.OLFStartB, meny.OLF04B, meny.OLF07B, meny.RECStartB, meny.REC02B, meny.CALStartB, meny.RED01B}
        For i As Integer = 0 To knappar.Length - 1
            knappar(i).PerformClick()
            Started(i + 1)
        Next
        ' Every module gets the same /Typ, /DBID, /DB, /UserID, /UserLosen and /ODBC arguments for
        ' the logged-in admin. Only the /Target value differs from button to button.
        Dim anvandare As String = " /Typ PMN /DBID 1001 /DB DradariaDemo /UserID admin /UserLosen admin1 /ODBC DradariaODBC /Target "
        Assert.Equal({"DradariaOLFnet.exe" & anvandare & "startmeny", "DradariaOLFnet.exe" & anvandare & "OrdFaktF",
                      "DradariaOLFnet.exe" & anvandare & "BestallningMenyF", "DradariaRECEPTnet.exe" & anvandare & "Startmeny",
                      "DradariaRECEPTnet.exe" & anvandare & "OmtappningOrderF", "DradariaCalender.exe" & anvandare & "Startmeny",
                      "DradariaREDnet.exe" & anvandare & "DagbokF"}, Started(7))
    End Sub

    <Fact>
    Sub PersonalMenu_SavedChoiceComesBackAtTheNextLogin()
        NewFolder("PMN")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        ' With no saved choice, every paired button is visible. NyB then shows the checkboxes, all
        ' of them checked.
        Assert.True(Knappar(meny).All(Function(k) k.Visible))
        meny.NyB.PerformClick()
        Assert.True(meny.OLF09CB.Visible And meny.OLF09CB.Checked)
        ' Clearing a checkbox hides its button at once. SparaB then stores the choice and hides
        ' the checkboxes again.
        meny.OLF09CB.Checked = False
        meny.LAB05CB.Checked = False
        Assert.False(meny.OLF09B.Visible)
        meny.SparaB.PerformClick()
        Assert.False(meny.OLF09CB.Visible)
        meny.Close()

        meny = LogIn("admin", "admin1")
        ' After logging in again, exactly the two cleared buttons stay hidden. The names are
        ' sorted so the comparison does not depend on control order.
        Assert.Equal({"LAB05B", "OLF09B"}, Knappar(meny).Where(Function(k) Not k.Visible).Select(Function(k) k.Name).OrderBy(Function(n) n))
        Assert.False(meny.OLF09CB.Checked)
    End Sub

    <Fact>
    Sub Admin_ChoosingAUserLoadsThatUsersPermissionsAndMenu()
        NewFolder("PMN")
        ' This saved menu row for lena, with its last column zero, is what the menu must apply
        ' when the admin picks her: LAB05B hidden and LAB04B shown.
        Sql("INSERT INTO DradariaDemo.PersMenyReg VALUES ('lena',1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,0)")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        ' Setting SelectedItem reloads the labels, the permissions and the saved menu for that
        ' user without a new login.
        meny.UserIDCB.SelectedItem = "lena"
        Assert.Equal("lena", meny.UserIDdL.Text)
        Assert.Equal("Lena Lind", meny.UserNamnL.Text)
        Assert.Equal("lena1", meny.UserpasswordL.Text)
        Assert.False(meny.REDStartB.Enabled)
        Assert.True(meny.LABStartB.Enabled)
        Assert.False(meny.LAB05B.Visible)
        Assert.True(meny.LAB04B.Visible)
        ' Back to the admin, whose MaxBehorighet enables every button again.
        meny.UserIDCB.SelectedItem = "admin"
        Assert.True(meny.OLFStartB.Enabled And meny.OLF09B.Enabled And meny.CALStartB.Enabled)
    End Sub

    <Fact>
    Sub TillStartmeny_GoesBackWithoutTheDirectJumpAndAvslutaCloses()
        NewFolder("PMN")
        ' With the direct-jump setting on, going back must still leave StartF open instead of
        ' jumping straight on to Foretag.
        IO.File.WriteAllText(Folder & "MENYDirekt.cfg", "Direkt = Ja")
        Dim meny As PersonligMenyF = LogIn("admin", "admin1")
        meny.TillStartMenyB.PerformClick()
        Assert.True(meny.IsDisposed)
        Assert.NotNull(OpenForm(Of StartF)())
        Assert.Null(OpenForm(Of Foretag)())

        meny = LogIn("admin", "admin1")
        ' AvslutaK closes the personal menu as well.
        meny.AvslutaK.PerformClick()
        Assert.True(meny.IsDisposed)
    End Sub
End Class
