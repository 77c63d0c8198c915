Imports PelbeDor

''' <summary>
''' Dispose only closes forms and nothing reloads data. Tests that change ProgramVersionReg or move
''' served files put them back themselves, in Finally or right after the start.
''' </summary>
Public Class StartFTests
    Implements IDisposable

    Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
    End Sub

    ''' <summary>
    ''' Show raises Load synchronously, so the returned StartF has already done its start-up checks
    ''' and downloads.
    ''' </summary>
    Function Show() As StartF
        Dim start As New StartF
        start.Show()
        Return start
    End Function

    <Fact>
    Sub Start_ShowsTheListedModulesStackedAndTheFolder()
        ' Only OLF and LAB are in MENU.txt, so only their buttons show. They are stacked 52 pixels
        ' apart: OLFB at 68 and VlabB at 120.
        NewFolder("OLF", "LAB")
        Dim start As StartF = Show()
        Assert.True(start.OLFB.Visible And start.VlabB.Visible)
        Assert.False(start.REDB.Visible Or start.LonB.Visible Or start.RECEPTB.Visible Or start.MEDLEMSB.Visible Or start.VCALB.Visible Or start.PersonligMenyB.Visible)
        Assert.Equal(68, start.OLFB.Top)
        Assert.Equal(120, start.VlabB.Top)
        ' Folder ends with "/", from ProgramFolder, and LocationL must show exactly that.
        Assert.Equal(Folder, start.LocationL.Text)
        Assert.Equal("Menyversion:  " & MDlib.mversion, start.VersionL.Text)
        ' StartsWith is used because more text follows the version after a space.
        Assert.StartsWith("MENYversion=" & MDlib.mversion & " ", IO.File.ReadAllText(Folder & "MENYVersion.cfg"))
    End Sub

    <Fact>
    Sub Online_LabelSaysSoAndMenyInfoIsWritten()
        NewFolder("OLF")
        Dim start As StartF = Show()
        ' With the served pages in place, the online check succeeds and MenyInfo.cfg gets the menu
        ' version and today's date.
        Assert.Equal("Dradaria server is online", start.Label2.Text)
        Dim info As String() = IO.File.ReadAllLines(Folder & "MenyInfo.cfg")
        Assert.Equal("MenyVersion=" & MDlib.mversion, info(0).Trim())
        Assert.Equal("Datum=" & Format(Now, "yyyy-MM-dd"), info(1).Trim())
    End Sub

    <Fact>
    Sub Offline_NoDownloadAndHuvudChecksAgain()
        NewFolder("OLF")
        ' An older OLF version with no program file would start a download if the server answered.
        IO.File.WriteAllText(Folder & "OLFVersion.cfg", "OLFversion=20200101")
        IO.File.Delete(Folder & "DradariaOLFnet.exe")
        Dim sida As String = IO.Path.Combine(Stubs, "run", "www", "Familypix", "Writings.asp")
        ' Renaming Writings.asp makes the online check fail. Finally puts it back so that later
        ' tests, and Huvud below, find the server online.
        IO.File.Move(sida, sida & ".av")
        Dim start As StartF
        Try
            start = Show()
            Assert.Equal("Dradaria server is offline", start.Label2.Text)
        Finally
            IO.File.Move(sida & ".av", sida)
        End Try
        ' While offline, nothing is downloaded, MenyInfo.cfg is not written and UppdateringL stays
        ' a single space.
        Assert.False(IO.File.Exists(Folder & "DradariaOLFnet.exe"))
        Assert.False(IO.File.Exists(Folder & "MenyInfo.cfg"))
        Assert.Equal(" ", start.UppdateringL.Text)
        ' Huvud runs the check again, now with the page back, and the label turns online.
        start.Huvud.PerformClick()
        Assert.Equal("Dradaria server is online", start.Label2.Text)
    End Sub

    <Fact>
    Sub ModuleUpdate_FetchesOlderAndMissingModulesUnderTheirProgramNames()
        ' OLF gets an older version, LON, LAB and CAL lose their cfg, REC keeps the current one
        ' and MED is removed from the registry. So only the first four are fetched, in menu order.
        NewFolder("OLF", "LON", "REC", "MED", "LAB", "CAL")
        IO.File.WriteAllText(Folder & "OLFVersion.cfg", "OLFversion=20200101")
        IO.File.Delete(Folder & "LONVersion.cfg")
        IO.File.Delete(Folder & "LABVersion.cfg")
        IO.File.Delete(Folder & "CALVersion.cfg")
        For Each program As String In Modules
            If program <> "DradariaUpdater" Then IO.File.Delete(Folder & program & ".exe")
        Next
        ' A module that ProgramVersionReg does not know has no newer version.
        Sql("DELETE FROM SiteInfo.ProgramVersionReg WHERE Programnamn = 'DradariaMED'")
        Dim start As StartF = Show()
        ' The registry row is restored before the asserts, so a failing assert cannot leave it
        ' missing for other tests.
        Sql("INSERT INTO SiteInfo.ProgramVersionReg VALUES ('DradariaMED', '20260501')")
        Assert.Equal("Uppdaterat: OLF, LON, LAB, CAL, ", start.UppdateringL.Text)
        Assert.True(IO.File.Exists(Folder & "DradariaOLFnet.exe") And IO.File.Exists(Folder & "DradariaLONnet.exe") And
                    IO.File.Exists(Folder & "DradariaLab.exe") And IO.File.Exists(Folder & "DradariaCalender.exe"))
        Assert.False(IO.File.Exists(Folder & "DradariaRECEPTnet.exe") Or IO.File.Exists(Folder & "VMedlemsreg.exe"))
        ' Each fetched module gets its cfg rewritten with the current version, followed by more
        ' text after a space.
        Assert.StartsWith("OLFversion=20260501 ", IO.File.ReadAllText(Folder & "OLFVersion.cfg"))
        Assert.StartsWith("LABversion=20260501 ", IO.File.ReadAllText(Folder & "LABVersion.cfg"))
    End Sub

    <Fact>
    Sub SelfUpdate_NewerPelbeDorFetchesItAndStartsTheUpdater()
        NewFolder("OLF")
        ' A version far above the current one makes the program see itself as outdated. The
        ' registry is reset right after the run.
        Sql("UPDATE SiteInfo.ProgramVersionReg SET aktuellversion = '20991231a' WHERE Programnamn = 'PelbeDor'")
        ' The program itself, since its Application.Exit would end the message loops of the tests.
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", "PelbeDor.exe") With {.UseShellExecute = False, .WorkingDirectory = Folder})
        ' The program gets up to a minute and is killed if still running. slutade is asserted only
        ' after the registry reset, so a hang cannot skip that reset.
        Dim slutade As Boolean = program.WaitForExit(60000)
        If Not slutade Then program.Kill()
        Sql("UPDATE SiteInfo.ProgramVersionReg SET aktuellversion = '20260511b' WHERE Programnamn = 'PelbeDor'")
        Assert.True(slutade)
        ' A self-update leaves Updatefile.txt naming PelbeDor and the new program as
        ' PelbeDorTemp.exe. It starts DradariaUpdater once without arguments and leaves no
        ' MENYVersion.cfg.
        Assert.Equal("PelbeDor", IO.File.ReadAllText(Folder & "Updatefile.txt").Trim())
        Assert.True(IO.File.Exists(Folder & "PelbeDorTemp.exe"))
        Assert.Equal({"DradariaUpdater.exe "}, Started(1))
        Assert.False(IO.File.Exists(Folder & "MENYVersion.cfg"))
    End Sub

    <Fact>
    Sub SelfUpdate_FailedDownloadIsToldAndStartsNoUpdater()
        NewFolder("OLF")
        Dim server As String = IO.Path.Combine(Stubs, "run", "ftp", "appserver.example", "downloads", "PelbeDor.exe")
        ' Hiding PelbeDor.exe on the FTP side makes the self-update download fail. Finally
        ' restores the file and the version for other tests.
        IO.File.Move(server, server & ".av")
        Sql("UPDATE SiteInfo.ProgramVersionReg SET aktuellversion = '20991231a' WHERE Programnamn = 'PelbeDor'")
        Try
            Using boxes As New MessageBoxes
                Show()
                ' The failed download is reported in exactly one message box.
                Assert.Equal(1, boxes.Shown)
            End Using
        Finally
            Sql("UPDATE SiteInfo.ProgramVersionReg SET aktuellversion = '20260511b' WHERE Programnamn = 'PelbeDor'")
            IO.File.Move(server & ".av", server)
        End Try
        Threading.Thread.Sleep(1000)
        Assert.Empty(Started(0))
    End Sub

    <Fact>
    Sub UpdaterFetch_MissingUpdaterIsDownloadedFirst()
        NewFolder("OLF")
        ' With DradariaUpdater.exe missing, the start fetches it and shows one message box, and
        ' the file is there afterwards.
        IO.File.Delete(Folder & "DradariaUpdater.exe")
        Using boxes As New MessageBoxes
            Show()
            Assert.Equal(1, boxes.Shown)
        End Using
        Assert.True(IO.File.Exists(Folder & "DradariaUpdater.exe"))
    End Sub

    <Fact>
    Sub ModuleButtons_StartTheirProgramAndCloseTheMenu()
        ' Each round needs a new StartF because a module button disposes the menu. Waiting for i +
        ' 1 log lines keeps started.log in button order, with REC giving RECEPT, MED giving
        ' VMedlemsreg and RRE giving VReceptResearch.
        NewFolder("OLF", "RED", "LON", "REC", "MED", "RRE", "LAB", "CAL")
        Dim knappar = Function(s As StartF) {s.OLFB, s.REDB, s.LonB, s.RECEPTB, s.MEDLEMSB, s.VReceptResearchB, s.VlabB, s.VCALB}
        For i As Integer = 0 To 7
            Dim start As StartF = Show()
            knappar(start)(i).PerformClick()
            Assert.True(start.IsDisposed)
            Started(i + 1)
        Next
        ' Module buttons pass no arguments, so each line is just the program name and a trailing
        ' space.
        Assert.Equal({"DradariaOLFnet.exe ", "DradariaREDnet.exe ", "DradariaLONnet.exe ", "DradariaRECEPTnet.exe ", "VMedlemsreg.exe ",
                      "VReceptResearch.exe ", "DradariaLab.exe ", "DradariaCalender.exe "}, Started(8))
        Dim sista As StartF = Show()
        ' Button1 also closes the menu.
        sista.Button1.PerformClick()
        Assert.True(sista.IsDisposed)
    End Sub

    <Fact>
    Sub Direkt_CheckBoxMakesTheNextStartGoToForetag()
        NewFolder("PMN")
        Dim start As StartF = Show()
        ' Checking DirektPMCB writes the setting at once. The next StartF then disposes itself
        ' during Show and opens Foretag.
        start.DirektPMCB.Checked = True
        Assert.Equal("Direkt = Ja", IO.File.ReadAllText(Folder & "MENYDirekt.cfg").Trim())
        start.Close()
        Dim nasta As StartF = Show()
        Assert.True(nasta.IsDisposed)
        Assert.NotNull(OpenForm(Of Foretag)())
    End Sub

    <Fact>
    Sub Direkt_NotWhenComingBackFromThePersonalMenu()
        NewFolder("PMN")
        IO.File.WriteAllText(Folder & "MENYDirekt.cfg", "Direkt = Ja")
        ' franPM set to "Ja" marks a return from the personal menu and must win over the direct
        ' setting. NewFolder clears it again for the next test.
        MDlib.franPM = "Ja"
        Dim start As StartF = Show()
        Assert.False(start.IsDisposed)
        Assert.Null(OpenForm(Of Foretag)())
        Assert.True(start.PersonligMenyB.Visible And start.DirektPMCB.Visible)
    End Sub

    <Fact>
    Sub PersonligMeny_OpensForetag()
        NewFolder("PMN")
        Dim start As StartF = Show()
        ' PersonligMenyB opens Foretag and disposes the start menu.
        start.PersonligMenyB.PerformClick()
        Assert.True(start.IsDisposed)
        Assert.NotNull(OpenForm(Of Foretag)())
    End Sub
End Class
