<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: the program folder (the test's own output folder, as sokvag), the
' stand-ins that stubs/standins.sh started, and closing the forms and message boxes they open.
Friend Module Hjalp
    Public ReadOnly Folder As String = ProgramFolder()
    Public ReadOnly Modules As String() = {"DradariaUpdater", "DradariaOLFnet", "DradariaREDnet", "DradariaLONnet",
        "DradariaRECEPTnet", "VReceptResearch", "VMedlemsreg", "DradariaLab", "DradariaCalender"}
    ReadOnly Cfgs As String() = {"OLF", "RED", "LON", "RECEPT", "MED", "LAB", "CAL", "VRECEPTRESEARCH"}

    ' The test host gives the tests' AppDomain its folder without the closing "/" that Mono gives a
    ' program started on its own; the forms add file names straight onto it, so it gets one here.
    Function ProgramFolder() As String
        Dim setup As AppDomainSetup = GetType(AppDomain).GetProperty("SetupInformationNoCopy",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(AppDomain.CurrentDomain)
        If Not setup.ApplicationBase.EndsWith("/") Then setup.ApplicationBase &= "/"
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ' The stubs folder of this checkout, where standins.sh keeps what the stand-ins serve.
    Public ReadOnly Property Stubs As String
        Get
            Dim d As String = Folder
            Do Until IO.Directory.Exists(IO.Path.Combine(d, "stubs", "run"))
                d = IO.Path.GetDirectoryName(d.TrimEnd("/"c))
            Loop
            Return IO.Path.Combine(d, "stubs")
        End Get
    End Property

    ' A program folder as after an earlier start: the modules in menu, every cfg at the version
    ' of ProgramVersionReg, and the module stand-in under every program name.
    Sub NewFolder(ParamArray menu As String())
        CloseForms()
        For Each f As String In IO.Directory.GetFiles(Folder)
            If f.EndsWith(".cfg") Or f.EndsWith(".log") Or f.EndsWith("Updatefile.txt") Or f.EndsWith("Temp.exe") Then IO.File.Delete(f)
        Next
        IO.File.WriteAllLines(Folder & "MENU.txt", menu)
        For Each kod As String In Cfgs
            IO.File.WriteAllText(Folder & kod & "Version.cfg", kod & "version=20260501" & vbCrLf)
        Next
        For Each program As String In Modules
            IO.File.Copy(IO.Path.Combine(Stubs, "run", "module", "ModuleStandIn.exe"), Folder & program & ".exe", True)
        Next
        Environment.CurrentDirectory = Folder
        PelbeDor.MDlib.franPM = ""
    End Sub

    ' The lines of started.log, once it holds count of them (the programs start on their own).
    Function Started(count As Integer) As String()
        Dim slut As Date = Now.AddSeconds(20)
        Do
            Dim rader As String() = If(IO.File.Exists(Folder & "started.log"), IO.File.ReadAllLines(Folder & "started.log"), {})
            If rader.Length >= count Or Now > slut Then Return rader
            Threading.Thread.Sleep(100)
        Loop
    End Function

    ' Runs SQL on the MariaDB stand-in as its administrator.
    Sub Sql(statement As String)
        Dim p As Process = Process.Start(New ProcessStartInfo("mariadb", "-e """ & statement & """") With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
    End Sub

    ' The company database as the sample data has it, before and after a test that uses it.
    Sub SampleData()
        Sql("DELETE FROM DradariaDemo.BehorReg; DELETE FROM DradariaDemo.PersMenyReg;" & vbLf & "source " & IO.Path.Combine(Stubs, "sample-data.sql"))
    End Sub

    Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ' Logs in through Foretag as a user does; PersonligMenyF if it opened.
    Function LogIn(user As String, password As String) As PelbeDor.PersonligMenyF
        Dim foretag As New PelbeDor.Foretag
        foretag.Show()
        foretag.UserIDTB.Text = user
        foretag.LosenTB.Text = password
        foretag.LoggaInB.PerformClick()
        Return OpenForm(Of PelbeDor.PersonligMenyF)()
    End Function

    ' Closes each message box that the code shows, counting them; a box would block the test.
    Friend Class MessageBoxes
        Implements IDisposable
        Public Shown As Integer
        ReadOnly timer As New Timer With {.Interval = 200, .Enabled = True}

        Sub New()
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If f.GetType().FullName.Contains("MessageBox") Then
                                               Shown += 1
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
        End Sub

        Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class
End Module
