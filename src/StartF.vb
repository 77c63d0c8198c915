Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Start menu form that checks for newer builds of itself and of the programs listed in MENU.txt,
''' updates them over FTP, and places one launch button per listed program.
''' </summary>
Public Class StartF
    ''' <summary>
    ''' Application base directory, set in StartF_Load. Every local file path below is built by
    ''' appending a file name to it, which works because the base directory string ends with a
    ''' separator.
    ''' </summary>
    Dim sokvag As String
    ''' <summary>
    ''' Availability flags for each program, set to "Ja" by parserad from MENU.txt lines. Any other
    ''' value, including Nothing when MENU.txt is missing, hides that program's button.
    ''' </summary>
    Dim OLFFinns As String
    Dim REDFinns As String
    Dim LONFinns As String
    Dim RECFinns As String
    Dim MEDFinns As String
    Dim RREFinns As String
    Dim PMNFinns As String
    ''' <summary>
    ''' Status text for the update label. Each successful download appends its three-letter code and
    ''' a comma, so after OLF and RED it reads "Uppdaterat: OLF, RED, ".
    ''' </summary>
    Dim upptext As String = "Uppdaterat: "
    ''' <summary>
    ''' Vertical position for the next control. Each visible program button is placed here and the
    ''' value moves down by 52, so the call order in StartF_Load sets the top-to-bottom order of the
    ''' buttons.
    ''' </summary>
    Dim buttonposit As Integer = 68
    ''' <summary>
    ''' The senaste fields hold version strings read from the server by hamptaversion and stay
    ''' Nothing when the server check fails. For the String-typed versions compared below, Nothing
    ''' counts as an empty string, so no local version is less than it and no download starts.
    ''' </summary>
    Dim SenasteLON As String
    Dim senasteLAB As String
    Dim LABFinns As String
    Dim senasteCAL As String
    Dim senasteRECEPT As String
    Dim senasteRECEPTRESEARCH As String
    Dim today As String
    Dim sqllosen As String
    Dim ftplosen As String
    Dim CALFinns As String
    Dim direkt As String
    ''' <summary>
    ''' Last tick count returned by Gettimestamp, kept as text so the next call can require a
    ''' strictly greater value.
    ''' </summary>
    Dim senasteTimestamp As String
    Dim rfn As String
    Dim lfn As String
    Dim senasteOLF As String
    Dim OLFVersion As String
    Dim senasteRED As String
    Dim REDVersion As String
    Dim senasteMED As String
    Dim MEDVersion As String

    ''' <summary>
    ''' Host passed to checkping to decide whether the server-dependent steps run.
    ''' </summary>
    Dim SQL As String = "ftp.appserver.example"
    Dim FTP As String = "ftp.appserver.example"
    ''' <summary>
    ''' Startup sequence: make sure the updater exists, then compare this menu's version with the
    ''' server's. It either hands over to the updater, or reads MENU.txt, updates and lays out the
    ''' program buttons, and sizes the form to fit.
    ''' </summary>
    Private Sub StartF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim appVersion As Object
        sqllosen = "<SQL_PASSWORD>"
        ftplosen = "<FTP_PASSWORD>"
        sokvag = AppDomain.CurrentDomain.BaseDirectory()
        ' The updater is fetched only when it is absent. Getupdater closes the form if that
        ' download fails.
        If System.IO.File.Exists(sokvag & "DradariaUpdater.exe") Then
        Else
            Getupdater()
        End If
        Cursor = Cursors.WaitCursor
        ' Date in yyyy-MM-dd form, written later to MenyInfo.cfg by sparamenyversion.
        today = Format(Now, "yyyy-MM-dd")
        mversion = "20260511b"
        ' Server version of this menu. On a database error hamptaversion returns "", and "" >
        ' mversion is false, so startup continues normally.
        appVersion = hamptaversion("PelbeDor")
        ' When the database returns text, this compares character by character. "20260512" >
        ' "20260511b" because the eighth characters are '2' and '1'. An equal or smaller server
        ' value keeps this build running.
        If appVersion > mversion Then
            If Debugger.IsAttached Then Debugger.Break()

            ' A newer server version stops startup here. StartUpdateAndExit downloads it and ends
            ' the application, so none of the button setup below runs.
            StartUpdateAndExit()
        Else


            ' Records the running menu version locally on every start, overwriting the file.
            My.Computer.FileSystem.WriteAllText(sokvag & "MENYVersion.cfg", "MENYversion=" & mversion & Space(40) & vbCrLf, False)
            ' laslokal2 returns the text after "=" on the first line, so the " Ja" written by
            ' DirektPMCB_CheckedChanged, with its padding, passes through BLANKBORT before the
            ' comparison with "Ja". A missing file gives "".
            direkt = laslokal2("MENYDirekt.cfg")
            ' The direct-open shortcut is applied only when franPM is not "Ja".
            If franPM <> "Ja" Then
                ' Setting Checked here raises DirektPMCB_CheckedChanged when the value changes,
                ' which rewrites MENYDirekt.cfg with the same choice.
                If direkt = "Ja" Then
                    DirektPMCB.Checked = True
                    ' Showing Foretag and closing this form does not leave this handler; the steps
                    ' below still run.
                    Foretag.Show()
                    Close()
                Else
                    DirektPMCB.Checked = False
                End If
            End If


            ' Server versions are fetched only when checkping reports "Yes". Otherwise the senaste
            ' fields stay unset and the update checks below find nothing newer.
            If (checkping(SQL)) = "Yes" Then
                senasteOLF = hamptaversion("DradariaOLF")
                senasteLAB = hamptaversion("DradariaLAB")
                senasteRED = hamptaversion("DradariaRED")
                SenasteLON = hamptaversion("DradariaLON")
                senasteMED = hamptaversion("DradariaMED")
                senasteRECEPT = hamptaversion("DradariaRECEPT")
                senasteRECEPTRESEARCH = hamptaversion("VReceptResearch")

                senasteCAL = hamptaversion("DradariaCAL")

            End If
            ' laslokal must run before the kollny calls, because it sets the flags they test.
            laslokal()
            ' Each call below either hides its button or places it at buttonposit and moves
            ' buttonposit down 52, so this order is the on-screen order. With OLF, RED and LON
            ' enabled, those buttons land at y 68, 120 and 172, and buttonposit ends at 224.
            OLFkollny()
            REDkollny()

            LONkollny()

            RECEPTkollny()
            RRFkoll()
            MEDkollny()

            LABkollny()
            CALkollny()
            PMNkoll()
            ' The trailing controls follow the last program button. Continuing the example:
            ' Button1 goes to y 224, LocationL to 304, VersionL to 324, and the form height
            ' becomes 384.
            Button1.Location = New Point(230, buttonposit)
            buttonposit += 80
            LocationL.Location = New Point(18, buttonposit)
            buttonposit += 20
            LocationL.Text = sokvag
            VersionL.Location = New Point(126, buttonposit)
            buttonposit += 60
            VersionL.Text = "Menyversion:  " + mversion
            Size = New Size(546, buttonposit)
            ' sparamenyversion runs the same reachability check again before it writes.
            If (checkping(SQL)) = "Yes" Then
                sparamenyversion()
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Each launch button starts its program from the application directory and then closes this
    ''' menu.
    ''' </summary>
    Private Sub VlabB_Click(sender As Object, e As EventArgs) Handles VlabB.Click

        Process.Start(sokvag + "DradariaLab.exe")
        Close()

    End Sub

    Private Sub Huvud_Click(sender As Object, e As EventArgs) Handles Huvud.Click
        ' Only refreshes Label2 with the server status; the returned value is discarded.
        checkping("http://www.familysite.example")

    End Sub

    Private Sub VCALB_Click(sender As Object, e As EventArgs) Handles VCALB.Click
        Process.Start(sokvag + "DradariaCalender.exe")
        Close()

    End Sub
    Private Sub PersonligMenyB_Click(sender As Object, e As EventArgs) Handles PersonligMenyB.Click
        Foretag.Show()
        Close()

    End Sub

    Private Sub VReceptResearchB_Click(sender As Object, e As EventArgs) Handles VReceptResearchB.Click

        Process.Start(sokvag + "VReceptResearch.exe")
        Close()

    End Sub
    Private Sub VbokningUppB_Click(sender As Object, e As EventArgs) Handles VbokningUppB.Click

    End Sub

    Private Sub VOLFUP_Click(sender As Object, e As EventArgs) Handles VOLFUP.Click
    End Sub

    Private Sub MEDLEMSB_Click(sender As Object, e As EventArgs) Handles MEDLEMSB.Click

        Process.Start(sokvag + "VMedlemsreg.exe")
        Close()
    End Sub

    ''' <summary>
    ''' Stores the direct-open choice for the next start, when StartF_Load reads it back through
    ''' laslokal2. The file is overwritten, not appended.
    ''' </summary>
    Private Sub DirektPMCB_CheckedChanged(sender As Object, e As EventArgs) Handles DirektPMCB.CheckedChanged
        If DirektPMCB.Checked Then
            My.Computer.FileSystem.WriteAllText(sokvag & "MENYDirekt.cfg", "Direkt = Ja" & Space(40) & vbCrLf, False)

        Else
            My.Computer.FileSystem.WriteAllText(sokvag & "MENYDirekt.cfg", "Direkt = Nej" & Space(40) & vbCrLf, False)
        End If

    End Sub
    Private Sub RECEPTB_Click(sender As Object, e As EventArgs) Handles RECEPTB.Click

        Process.Start(sokvag + "DradariaRECEPTnet.exe")
        Close()

    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub LonB_Click(sender As Object, e As EventArgs) Handles LonB.Click

        Process.Start(sokvag + "DradariaLONnet.exe")
        Close()

    End Sub
    Private Sub REDB_Click(sender As Object, e As EventArgs) Handles REDB.Click

        Process.Start(sokvag + "DradariaREDnet.exe")
        Close()

    End Sub

    Private Sub OLFB_Click(sender As Object, e As EventArgs) Handles OLFB.Click

        Process.Start(sokvag + "DradariaOLFnet.exe")
        Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Close()
    End Sub
    ''' <summary>
    ''' Writes two lines to MenyInfo.cfg: the first call overwrites the file with the version, and
    ''' the second appends the date because its append flag is True.
    ''' </summary>
    Sub sparamenyversion()

        If (checkping("ftp.appserver.example")) = "Yes" Then
            My.Computer.FileSystem.WriteAllText(sokvag & "MenyInfo.cfg", "MenyVersion=" & mversion & Space(40) & vbCrLf, False)
            My.Computer.FileSystem.WriteAllText(sokvag & "MenyInfo.cfg", "Datum=" & today & Space(40) & vbCrLf, True)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flag, place and compare pattern as the kollny routines, but with its own
    ''' inline FTP download and On Error handling. The normal path also falls through to L0, so the
    ''' message appears only when Err.Number is nonzero.
    ''' </summary>
    Sub RRFkoll()
        On Error GoTo L0

        If RREFinns = "Ja" Then
            VReceptResearchB.Location = New Point(178, buttonposit)
            buttonposit += 52
            ' A missing VRECEPTRESEARCHVersion.cfg gives "", which is less than any non-empty
            ' server version and so forces a download.
            RECEPTRESEARCHVersion = laslokal2("VRECEPTRESEARCHVersion.cfg")

            ' This routine writes no version file after downloading; the completion message asks
            ' the user to open the program instead.
            If RECEPTRESEARCHVersion < senasteRECEPTRESEARCH Then
                rfn = "ftp://ftp.appserver.example/appserver.example/downloads/VReceptResearch.exe"
                lfn = sokvag + "\VReceptResearch.exe"
                Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.FtpWebRequest.Create(rfn), System.Net.FtpWebRequest)
                Console.WriteLine("Downloading: " & rfn)
                request.Credentials = New System.Net.NetworkCredential("ftpuser", ftplosen)
                request.KeepAlive = False
                request.UseBinary = True
                request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

                Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
                    Using responseStream As IO.Stream = response.GetResponseStream()
                        Using fs As New IO.FileStream(lfn, IO.FileMode.Create)
                            ' Copies the response in 2048-byte blocks until Read returns 0 at end
                            ' of stream. The final zero-length write changes nothing, and
                            ' FileMode.Create has already truncated any existing file.
                            Dim buffer(2047) As Byte
                            Dim read As Integer = 0
                            Do
                                read = responseStream.Read(buffer, 0, buffer.Length)
                                fs.Write(buffer, 0, read)
                                Console.Write(".")
                            Loop Until read = 0
                            responseStream.Close()
                            fs.Flush()
                            fs.Close()
                        End Using
                        responseStream.Close()
                    End Using
                End Using

                MessageBox.Show("VReceptResearch uppdateringen utfört! OBS: För att verifiera uppdatering ska man öppna ReceptResearch programmet!!")


            End If
        Else
            VReceptResearchB.Visible = False
            VreceptResearchUpB.Visible = False
        End If

L0:
        If Err.Number <> 0 Then MessageBox.Show("Fel vid kontroll eller uppdatering av VReceptResearch:" & vbCrLf & Err.Description)
    End Sub
    ''' <summary>
    ''' The personal-menu button and the direct-open checkbox are shown only when MENU.txt has a PMN
    ''' line, and only the button takes up a row.
    ''' </summary>
    Sub PMNkoll()
        On Error GoTo L0
        If PMNFinns = "Ja" Then
            DirektPMCB.Visible = True
            PersonligMenyB.Location = New Point(178, buttonposit)
            buttonposit += 52
        Else
            PersonligMenyB.Visible = False
            DirektPMCB.Visible = False
        End If

L0:
    End Sub


    ''' <summary>
    ''' Reads only the first line of a key=value config file and returns everything after the first
    ''' "=", passed through BLANKBORT. For "OLFversion=ABC", InStr gives 11 and the length is 14, so
    ''' Right takes the last 3 characters, "ABC". A line without "=" gives InStr 0, so the whole
    ''' line is returned. Any read error is written to the console and "" is returned.
    ''' </summary>
    Function laslokal2(progr As String)
        Dim varde As Object
        varde = ""
        Try

            ' Create an instance of StreamReader to read from a file.
            Dim sr As StreamReader = New StreamReader(sokvag + progr)
            Dim line As String
            line = sr.ReadLine()
            varde = Microsoft.VisualBasic.Right(line, Len(line) - InStr(line, "="))
            varde = BLANKBORT(varde)
            sr.Close()

        Catch E As Exception
            ' Let the user know what went wrong.
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(E.Message)
        End Try
        Return varde
    End Function
    ''' <summary>
    ''' Assigns a key=value line to the matching version field by its prefix. The Mid start is the
    ''' key length plus 2, which skips the "="; for "RECEPTversion=X" the key is 13 characters, so
    ''' the value starts at 15. Returns "1" in every case.
    ''' </summary>
    Function parserad2(rad As String)
        If Microsoft.VisualBasic.Left(rad, 10) = "OLFversion" Then OLFVersion = BLANKBORT(Mid(rad, 12, 50))
        If Microsoft.VisualBasic.Left(rad, 10) = "REDversion" Then REDVersion = BLANKBORT(Mid(rad, 12, 50))
        If Microsoft.VisualBasic.Left(rad, 10) = "MEDversion" Then MEDVersion = BLANKBORT(Mid(rad, 12, 50))
        If Microsoft.VisualBasic.Left(rad, 10) = "LABversion" Then LABVersion = BLANKBORT(Mid(rad, 12, 50))
        If Microsoft.VisualBasic.Left(rad, 10) = "LONversion" Then LONVersion = BLANKBORT(Mid(rad, 12, 50))
        If Microsoft.VisualBasic.Left(rad, 13) = "RECEPTversion" Then RECEPTVersion = BLANKBORT(Mid(rad, 15, 50))

        If Microsoft.VisualBasic.Left(rad, 22) = "VRECEPTRESEARCHversion" Then RECEPTRESEARCHVersion = BLANKBORT(Mid(rad, 24, 50))
        Return "1"
    End Function

    ''' <summary>
    ''' Looks up the row for the given program name in ProgramVersionReg, using a positional ?
    ''' parameter, and returns its aktuellversion. With several matching rows the last one read
    ''' wins; with no row, or on an error before a row is read, the result is "".
    ''' </summary>
    Function hamptaversion(kod As String)
        Dim sqlstring As String

        Dim aktuellversion As Object

        aktuellversion = ""
        On Error GoTo L0
        sqlstring = "Select * FROM ProgramVersionReg"
        sqlstring &= " WHERE "

        sqlstring += " Programnamn = ?  "


        ' SQLOLEDB provider over the TCP/IP network library (DBMSSOCN) on port 1433, catalog
        ' SiteInfo.
        Dim connectionstr As String = "Provider=SQLOLEDB;Data Source=sql.appserver.example,1433;Network Library=DBMSSOCN;Initial Catalog=SiteInfo;User ID=Menu;Password=" & sqllosen & ";"

        Dim objConnection As New  _
            OleDbConnection(connectionstr)
        Dim cmd As New OleDbCommand(sqlstring, objConnection)
        cmd.Parameters.AddWithValue("?", kod)
        Dim dtr As OleDbDataReader

        objConnection.Open()
        dtr = cmd.ExecuteReader()
        While dtr.Read
            aktuellversion = dtr("aktuellversion")
        End While
        dtr.Close()

        objConnection.Close()
' Both the normal path and any error land here. Calling Close on an already closed OleDbConnection
' is allowed, so the second Close does nothing further.
L0:
        If objConnection IsNot Nothing Then objConnection.Close()
        Return aktuellversion

    End Function

    ''' <summary>
    ''' Reads every line of MENU.txt and lets parserad set the availability flags. A missing file
    ''' leaves every flag unset, so every program button is hidden.
    ''' </summary>
    Sub laslokal()
        Try

            ' Create an instance of StreamReader to read from a file.
            Dim sr As StreamReader = New StreamReader(sokvag + "MENU.txt")
            Dim line As String
            Do
                ' Read line from input file.
                line = sr.ReadLine()
                ' The last pass hands parserad Nothing at end of file before the loop ends. Left
                ' of Nothing yields "", which matches no prefix.
                parserad(line)

            Loop Until line Is Nothing
            sr.Close()
        Catch E As Exception
            ' Let the user know what went wrong.
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(E.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Only the first three characters of a line matter, so "OLF" and "OLFanything" both enable
    ''' OLF. Flags are only ever set, never cleared, so repeated lines change nothing.
    ''' </summary>
    Function parserad(rad As String)
        If Microsoft.VisualBasic.Left(rad, 3) = "OLF" Then OLFFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "RED" Then REDFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "LON" Then LONFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "REC" Then RECFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "MED" Then MEDFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "RRE" Then RREFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "LAB" Then LABFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "CAL" Then CALFinns = "Ja"
        If Microsoft.VisualBasic.Left(rad, 3) = "PMN" Then PMNFinns = "Ja"
        Return "JA"
    End Function
    ''' <summary>
    ''' Decides reachability by fetching a fixed web page with a fresh nocache value from
    ''' Gettimestamp, waiting at most 5000 ms. It returns "Yes" only on HTTP 200 and "No" on another
    ''' status or a WebException, and it updates Label2 to match. Exceptions of other types are not
    ''' caught here.
    ''' </summary>
    Function checkping(pinghost)


        Dim URL As String = " http://www.familysite.example/Familypix/Writings.asp?nocache="
        URL += Gettimestamp()
        Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(URL)

        Try
            request.Method = "GET"
            request.Timeout = 5000
            Using response As System.Net.HttpWebResponse = request.GetResponse()
                If response.StatusCode = System.Net.HttpStatusCode.OK Then
                    Console.WriteLine("Webpage is available")
                    checkping = "Yes"
                Else
                    Console.WriteLine("Webpage returned status: " & response.StatusCode.ToString())
                    checkping = "No"
                End If
            End Using
        Catch ex As System.Net.WebException

            Console.WriteLine("Webpage is not available: " & ex.Message)
            checkping = "No"

        End Try
        If checkping = "No" Then
            Label2.Text = "Dradaria server is offline"
        Else
            Label2.Text = "Dradaria server is online"
        End If
    End Function

    ''' <summary>
    ''' Returns DateTime.Now.Ticks as text, repeating until the value exceeds the previous one, so
    ''' two quick calls never produce the same nocache query. The comparison is on strings, which
    ''' matches numeric order as long as the tick counts have the same number of digits.
    ''' </summary>
    Function Gettimestamp()
        Gettimestamp = CStr(DateTime.Now.Ticks)
        Do While Gettimestamp <= senasteTimestamp
            Gettimestamp = CStr(DateTime.Now.Ticks)
            If Gettimestamp > senasteTimestamp Then Exit Do
        Loop


        senasteTimestamp = Gettimestamp
    End Function
    ''' <summary>
    ''' Writes the program name to Updatefile.txt, downloads the new build as PelbeDorTemp.exe, then
    ''' starts DradariaUpdater.exe and exits. If the download or the updater lookup fails, it
    ''' returns after a message, and the form stays open with the wait cursor set in StartF_Load.
    ''' </summary>
    Sub StartUpdateAndExit()

        My.Computer.FileSystem.WriteAllText(sokvag & "Updatefile.txt", "PelbeDor" & vbCrLf, False)

        Try
            GetProgram("PelbeDor")
        Catch ex As Exception
            MessageBox.Show("Fel vid uppdatering av PelbeDor:" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory()
        Dim updaterPath As String = IO.Path.Combine(baseDir, "DradariaUpdater.exe")

        If Not IO.File.Exists(updaterPath) Then

            MessageBox.Show("Updater not found:" & vbCrLf & updaterPath)
            Exit Sub

        End If

        ' UseShellExecute False starts the executable directly. Application.Exit follows at once,
        ' so this process closes while the updater runs.
        Process.Start(New ProcessStartInfo With {
        .FileName = updaterPath,
        .UseShellExecute = False
    })

        Application.Exit()

    End Sub

    ''' <summary>
    ''' Downloads &lt;name&gt;.exe from the FTP downloads folder into &lt;name&gt;Temp.exe in the
    ''' application directory, replacing any earlier copy. Errors are not caught here;
    ''' StartUpdateAndExit handles them. Returns "Ja" once the copy has finished.
    ''' </summary>
    Function GetProgram(Prognamn As String)
        Dim ftplosen As String = "<FTP_PASSWORD>"
        Dim rfn As String
        Dim lfn As String

        rfn = "ftp://ftp.appserver.example/appserver.example/downloads/" & Prognamn & ".exe"
        lfn = sokvag + "\" + Prognamn + "Temp.exe"

        Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.FtpWebRequest.Create(rfn), System.Net.FtpWebRequest)
        Console.WriteLine("Downloading: " + rfn)
        request.Credentials = New System.Net.NetworkCredential("ftpuser", ftplosen)
        request.KeepAlive = False
        request.UseBinary = True
        request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile


        Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            Using responseStream As IO.Stream = response.GetResponseStream()
                Using fs As New IO.FileStream(lfn, IO.FileMode.Create)
                    Dim buffer(2047) As Byte
                    Dim read As Integer = 0
                    Do
                        read = responseStream.Read(buffer, 0, buffer.Length)
                        fs.Write(buffer, 0, read)
                        Console.Write(".")
                    Loop Until read = 0
                    responseStream.Close()
                    fs.Flush()
                    fs.Close()
                End Using
                responseStream.Close()
            End Using
        End Using

        Return "Ja"
    End Function

    ''' <summary>
    ''' Fetches DradariaUpdater.exe into the application directory. On any error the message is
    ''' shown and this form is closed. The Exit Sub keeps the success path from falling into L0.
    ''' </summary>
    Sub Getupdater()

        On Error GoTo L0


        Dim Updaterfraga As String = "Vill du verkligen uppdatera PelbeDor programet ?"
        Dim Updaterfraga2 As String = "OBS:Se till att inte programet körs!!"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
        Dim ftplosen As String = "<FTP_PASSWORD>"
        Dim rfn, lfn As String


        rfn = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaUpdater.exe"

        lfn = (sokvag & "\DradariaUpdater.exe")
        Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.FtpWebRequest.Create(rfn), System.Net.FtpWebRequest)
        Console.WriteLine("Downloading: " & rfn)
        request.Credentials = New System.Net.NetworkCredential("ftpuser", ftplosen)
        request.KeepAlive = False
        request.UseBinary = True
        request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

        Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            Using responseStream As IO.Stream = response.GetResponseStream()
                Using fs As New IO.FileStream(lfn, IO.FileMode.Create)
                    Dim buffer(2047) As Byte
                    Dim read As Integer = 0
                    Do
                        read = responseStream.Read(buffer, 0, buffer.Length)
                        fs.Write(buffer, 0, read)
                        Console.Write(".")
                    Loop Until read = 0
                    responseStream.Close()
                    fs.Flush()
                    fs.Close()
                End Using
                responseStream.Close()
            End Using
        End Using
        MessageBox.Show("DradariaUpdater nedladdad!")
        Exit Sub
L0:
        MessageBox.Show("Fel vid nedladdning av DradariaUpdater:" & vbCrLf & Err.Description)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Common download routine for the kollny routines. It makes a binary FTP transfer without
    ''' keep-alive and writes localFile in 2048-byte blocks, replacing an existing file. Exceptions
    ''' propagate to the caller's Try.
    ''' </summary>
    Private Sub DownloadFileFromFtp(remoteFile As String, localFile As String, userName As String, password As String)
        Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.FtpWebRequest.Create(remoteFile), System.Net.FtpWebRequest)
        request.Credentials = New System.Net.NetworkCredential(userName, password)
        request.KeepAlive = False
        request.UseBinary = True
        request.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

        Console.WriteLine("Downloading: " & remoteFile)

        Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            Using responseStream As Stream = response.GetResponseStream()
                Using fs As New FileStream(localFile, FileMode.Create, FileAccess.Write)
                    Dim buffer(2047) As Byte
                    Dim read As Integer

                    Do
                        read = responseStream.Read(buffer, 0, buffer.Length)
                        If read > 0 Then
                            fs.Write(buffer, 0, read)
                            Console.Write(".")
                        End If
                    Loop While read > 0
                End Using
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Pattern shared by the kollny routines: hide the button when the program is not listed;
    ''' otherwise place it. When the local cfg version sorts below the server version, download the
    ''' program and then record the server version.
    ''' </summary>
    Private Sub OLFkollny()

        Try
            If OLFFinns <> "Ja" Then
                OLFB.Visible = False
                VOLFUP.Visible = False
                Return
            End If

            OLFB.Location = New Point(178, buttonposit)
            buttonposit += 52

            OLFVersion = laslokal2("OLFVersion.cfg")

            If OLFVersion < senasteOLF Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaOLFnet.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaOLFnet.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                ' The cfg file is rewritten only after the download succeeds. A failed download
                ' therefore leaves the old version recorded and is retried on the next start.
                My.Computer.FileSystem.WriteAllText(sokvag & "OLFVersion.cfg", "OLFversion=" & senasteOLF & Space(40) & vbCrLf, False)

                upptext += "OLF, "
                UppdateringL.Text = upptext
                ' Refresh repaints the label immediately, because the remaining checks still run
                ' inside the Load handler.
                UppdateringL.Refresh()

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaOLF:" & vbCrLf & ex.Message)
        Finally

        End Try

    End Sub
    Private Sub REDkollny()
        Try
            If REDFinns <> "Ja" Then
                REDB.Visible = False
                DradariaREDnetUP.Visible = False
                Return
            End If

            REDB.Location = New Point(178, buttonposit)
            buttonposit += 52

            REDVersion = laslokal2("REDVersion.cfg")

            If REDVersion < senasteRED Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaREDnet.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaREDnet.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "REDVersion.cfg", "REDversion=" & senasteRED & Space(40) & vbCrLf, False)

                upptext += "RED, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaRED:" & vbCrLf & ex.Message)
        Finally

        End Try
    End Sub
    Private Sub CALkollny()
        Try
            If CALFinns <> "Ja" Then
                VCALB.Visible = False
                VOLFUP.Visible = False
                Return
            End If

            VCALB.Location = New Point(178, buttonposit)
            buttonposit += 52

            CalVersion = laslokal2("CALVersion.cfg")

            If CalVersion < senasteCAL Then

                ' The remote and local names differ only in letter case. The file is saved as
                ' DradariaCalender.exe, the name VCALB_Click starts.
                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaCALENDER.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaCalender.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "CALVersion.cfg", "CALversion=" & senasteCAL & Space(40) & vbCrLf, False)

                upptext += "CAL, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaCAL:" & vbCrLf & ex.Message)
        Finally

        End Try
    End Sub
    Private Sub LABkollny()
        Try
            If LABFinns <> "Ja" Then
                VlabB.Visible = False
                VOLFUP.Visible = False
                Return
            End If

            VlabB.Location = New Point(178, buttonposit)
            buttonposit += 52

            LABVersion = laslokal2("LABVersion.cfg")

            If LABVersion < senasteLAB Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaLAB.exe"
                ' Saved as DradariaLab.exe, the name VlabB_Click starts.
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaLab.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "LABVersion.cfg", "LABversion=" & senasteLAB & Space(40) & vbCrLf, False)

                upptext += "LAB, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaLAB:" & vbCrLf & ex.Message)
        Finally

        End Try

    End Sub

    Private Sub RECEPTkollny()
        Try
            If RECFinns <> "Ja" Then
                RECEPTB.Visible = False
                Return
            End If

            RECEPTB.Location = New Point(178, buttonposit)
            buttonposit += 52

            RECEPTVersion = laslokal2("RECEPTVersion.cfg")

            If RECEPTVersion < senasteRECEPT Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaRECEPTnet.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaRECEPTnet.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "RECEPTVersion.cfg", "RECEPTversion=" & senasteRECEPT & Space(40) & vbCrLf, False)

                upptext += "REC, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaREC:" & vbCrLf & ex.Message)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The MED program is saved as VMedlemsreg.exe, which MEDLEMSB_Click starts.
    ''' </summary>
    Private Sub MEDkollny()
        Try
            If MEDFinns <> "Ja" Then
                MEDLEMSB.Visible = False
                Return
            End If

            MEDLEMSB.Location = New Point(178, buttonposit)
            buttonposit += 52

            MEDVersion = laslokal2("MEDVersion.cfg")

            If MEDVersion < senasteMED Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/VMedlemsreg.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "VMedlemsreg.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "MEDVersion.cfg", "MEDversion=" & senasteMED & Space(40) & vbCrLf, False)

                upptext += "MED, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaMED:" & vbCrLf & ex.Message)
        Finally

        End Try

    End Sub
    Private Sub LONkollny()
        Try
            If LONFinns <> "Ja" Then
                LonB.Visible = False
                Return
            End If

            LonB.Location = New Point(178, buttonposit)
            buttonposit += 52

            LONVersion = laslokal2("LONVersion.cfg")

            ' SenasteLON is the same field that hamptaversion("DradariaLON") fills in StartF_Load.
            If LONVersion < SenasteLON Then

                Dim remoteFile As String = "ftp://ftp.appserver.example/appserver.example/downloads/DradariaLonNet.exe"
                Dim localFile As String = IO.Path.Combine(sokvag, "DradariaLONnet.exe")

                DownloadFileFromFtp(remoteFile, localFile, "ftpuser", ftplosen)

                My.Computer.FileSystem.WriteAllText(sokvag & "LONVersion.cfg", "LONversion=" & SenasteLON & Space(40) & vbCrLf, False)

                upptext += "LON, "
                UppdateringL.Text = upptext

            End If

        Catch ex As Exception
            MessageBox.Show("Fel vid kontroll eller uppdatering av DradariaLON:" & vbCrLf & ex.Message)
        Finally

        End Try


    End Sub
End Class
