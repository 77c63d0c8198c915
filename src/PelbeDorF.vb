Imports System.IO
Imports System.Data.SqlClient
Imports System.Net

Public Class PelbeDorF

    ''' <summary>
    ''' sokvag is the application base directory, which already ends in a path separator, and is put
    ''' before every local file name this form reads, writes or starts.
    ''' </summary>
    Dim sokvag As String
    ''' <summary>
    ''' Each ...Finns flag is set to "Ja" by parserad when MENU.txt has a line for that program;
    ''' otherwise it stays Nothing and its button is left as it is.
    ''' </summary>
    Dim OLFFinns As String
    Dim REDFinns As String
    Dim LONFinns As String
    Dim RECFinns As String
    Dim MEDFinns As String
    Dim mversion As String
    Dim RREFinns As String
    ''' <summary>
    ''' The senaste... fields hold the version strings that hamptaversion reads from the database;
    ''' each is "" when the query fails or finds no row.
    ''' </summary>
    Dim senasteOLF As String
    Dim senasteRED As String
    Dim senasteLON As String
    Dim senasteMED As String
    Dim senasteRECEPT As String
    Dim senasteRECEPTRESEARCH As String
    ''' <summary>
    ''' Of these local version fields, only REDVersion is ever filled (by REDkoll).
    ''' </summary>
    Dim OLFVersion As String
    Dim MEDVersion As String
    Dim REDVersion As String
    Dim LONVersion As String
    Dim RECEPTVersion As String
    Dim RECEPTRESEARCHVersion As String
    ''' <summary>
    ''' rfn and lfn are the remote FTP address and the local target path of the RED download.
    ''' </summary>
    Dim rfn As String
    Dim lfn As String
    Dim today

    Private Sub PelbeDorF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        sokvag = System.AppDomain.CurrentDomain.BaseDirectory
        Cursor = Cursors.WaitCursor
        ' today is a yyyy-MM-dd string, written as the Datum line of MenyInfo.cfg.
        today = Format(Now(), "yyyy-MM-dd")
        mversion = "20170714a"
        My.Computer.FileSystem.WriteAllText(sokvag & "MenyInfo.cfg", "MenyVersion=" & mversion & Space(40) & vbCrLf, False)
        ' Kolla om det finns lokala versioner
        laslokal()
        If OLFFinns = "Ja" Then
            OLFB.Visible = True
        End If
        If REDFinns = "Ja" Then
            REDB.Visible = True
        End If
        If LONFinns = "Ja" Then
            LonB.Visible = True
        End If
        If RECFinns = "Ja" Then
            RECEPTB.Visible = True
        End If
        If MEDFinns = "Ja" Then
            MEDLEMSB.Visible = True
        End If
        If RREFinns = "Ja" Then
            VReceptResearchB.Visible = True
        End If
        ' hämta senaste programversion
        senasteOLF = hamptaversion("DradariaOLF")
        senasteRED = hamptaversion("DradariaRED")
        senasteLON = hamptaversion("DradariaLON")
        senasteMED = hamptaversion("DradariaMED")
        senasteRECEPT = hamptaversion("DradariaRECEPT")
        senasteRECEPTRESEARCH = hamptaversion("VReceptResearch")
        ' senasteRED must already be fetched here, since REDkoll compares the local RED version
        ' against it.
        REDkoll()
        LocationL.Text = sokvag
        VersionL.Text = "Menyversion:  " & mversion
        sparamenyversion()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns the second column (index 1) of the matching ProgramVersionReg rows; when several
    ''' rows match, the last one read wins, and with no row or any exception the result stays "".
    ''' </summary>
    Function hamptaversion(kod As String)
        hamptaversion = ""
        Dim cmd As SqlCommand
        Dim myReader As SqlDataReader
        Dim strSqlconn As String
        strSqlconn = "Data Source=sql.database.example,1433;Network Library=DBMSSOCN;Initial Catalog=SiteInfo;User ID=<db-user>;Password=<db-password>;"
        Dim conn As New SqlConnection(strSqlconn)


        Dim sqlquer As String
        sqlquer = "Select * FROM ProgramVersionReg"
        sqlquer = sqlquer & " WHERE "
        sqlquer = sqlquer & " Programnamn = @kod  "
        cmd = New SqlCommand(sqlquer, conn)
        cmd.Parameters.AddWithValue("@kod", kod)
        Try
            conn.Open()
            myReader = cmd.ExecuteReader()
            Do While myReader.Read()
                hamptaversion = myReader.GetString(1)
            Loop
            myReader.Close()
        Catch E As Exception
            Console.WriteLine("The version could not be read:")
            Console.WriteLine(E.Message)
        Finally
            ' Runs whether Open or the reader threw, so the connection is released on every path.
            conn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Reads MENU.txt line by line and hands each line to parserad; a missing file is only logged
    ''' to the console, so every flag stays unset.
    ''' </summary>
    Sub laslokal()
        Try
            ' Create an instance of StreamReader to read from a file.
            Dim sr As StreamReader = New StreamReader(sokvag & "MENU.txt")
            Dim rad As String

            ' Read the lines from the file until the end 
            ' of the file is reached.
            Do
                rad = sr.ReadLine()
                ' On the last pass rad is Nothing; Left then returns "", which matches no prefix,
                ' so no flag changes.
                parserad(rad)


            Loop Until rad Is Nothing
            sr.Close()
        Catch E As Exception
            ' Let the user know what went wrong.
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(E.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks only at the first three characters, e.g. "REDnet" sets REDFinns and "MEDLEM" sets
    ''' MEDFinns; flags are only ever set, never cleared, and the "JA" result is not used by
    ''' laslokal.
    ''' </summary>
    Function parserad(rad As String)
        parserad = "JA"
        If Microsoft.VisualBasic.Left(rad, 3) = "OLF" Then
            OLFFinns = "Ja"
        End If
        If Microsoft.VisualBasic.Left(rad, 3) = "RED" Then
            REDFinns = "Ja"
        End If
        If Microsoft.VisualBasic.Left(rad, 3) = "LON" Then
            LONFinns = "Ja"
        End If
        If Microsoft.VisualBasic.Left(rad, 3) = "REC" Then
            RECFinns = "Ja"
        End If
        If Microsoft.VisualBasic.Left(rad, 3) = "MED" Then
            MEDFinns = "Ja"
        End If
        If Microsoft.VisualBasic.Left(rad, 3) = "RRE" Then
            RREFinns = "Ja"
        End If
    End Function


    ''' <summary>
    ''' Returns the text after the first "=" on the first line of the named file in sokvag, passed
    ''' through MDlib.BLANKBORT; e.g. "Version=20A" has length 11 and "=" at 8, so Right keeps 3
    ''' characters, "20A"; with no "=", InStr is 0 and the whole line is kept.
    ''' </summary>
    Function laslokal2(progr As String)
        laslokal2 = ""
        Try
            Dim sr As StreamReader = New StreamReader(sokvag & progr)
            Dim rad As String
            rad = sr.ReadLine()
            laslokal2 = Microsoft.VisualBasic.Right(rad, (Len(rad)) - InStr(rad, "="))
            laslokal2 = MDlib.BLANKBORT(laslokal2)
            sr.Close()
        Catch E As Exception
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(E.Message)
        End Try
    End Function


    ''' <summary>
    ''' The first write replaces MenyInfo.cfg and the second appends the Datum line, so the file
    ''' always ends with exactly these two lines, each padded with 40 spaces.
    ''' </summary>
    Sub sparamenyversion()
        My.Computer.FileSystem.WriteAllText(sokvag & "MenyInfo.cfg", "MenyVersion=" & mversion & Space(40) & vbCrLf, False)
        My.Computer.FileSystem.WriteAllText(sokvag & "MenyInfo.cfg", "Datum=" + today + Space(40) + vbCrLf, True)
    End Sub

    Sub REDkoll()
        If REDFinns = "Ja" Then
            REDVersion = laslokal2("REDVersion.cfg")
            ' This is a string comparison, not numeric; a local version of "" (file unreadable) is
            ' lower than any non-empty latest version and so starts a download, while two empty
            ' values do not.
            If REDVersion < senasteRED Then
                Try
                    rfn = "ftp://ftp.downloads.example/downloads/DradariaREDnet.exe"
                    lfn = sokvag & "\DradariaREDnet.exe"
                    Dim request As FtpWebRequest = WebRequest.Create(rfn)
                    Console.WriteLine("Downloading: " & rfn)
                    request.Credentials = New NetworkCredential("<ftp-user>", "<ftp-password>")
                    request.KeepAlive = False
                    request.UseBinary = True
                    request.Method = WebRequestMethods.Ftp.DownloadFile
                    Using response As FtpWebResponse = request.GetResponse()
                        Using responseStream As Stream = response.GetResponseStream()
                            Using fs As New FileStream(lfn, FileMode.Create)
                                ' Copies in 2048-byte chunks until Read returns 0; that final pass
                                ' writes zero bytes, so the file gets exactly the bytes received.
                                Dim buffer(2047) As Byte
                                Dim read = 0
                                Do
                                    read = responseStream.Read(buffer, 0, buffer.Length)
                                    fs.Write(buffer, 0, read)
                                    Console.Write(".")
                                Loop While read <> 0
                                responseStream.Close()

                                fs.Flush()
                                fs.Close()
                            End Using
                            responseStream.Close()
                        End Using
                    End Using
                    ' Only reached when the whole transfer finished without an exception; any
                    ' failure shows the error text instead.
                    MessageBox.Show("DradariaRED uppdateringen utfört!" & " OBS: För att verifiera uppdatering ska man öppna RED programmet!!")
                Catch ex As Exception
                    MessageBox.Show("Fel vid uppdatering av DradariaRED:" & vbCrLf & ex.Message)
                End Try
            End If
        Else
            ' A program not listed in MENU.txt gets no update check and its button is hidden.
            REDB.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each launcher starts its program from sokvag and then closes the menu form, so only one
    ''' program is started per run of the menu.
    ''' </summary>
    Private Sub VReceptResearchB_Click(sender As Object, e As EventArgs) Handles VReceptResearchB.Click
        System.Diagnostics.Process.Start(sokvag & "VReceptResearch.exe")
        Me.Close()
    End Sub

    Private Sub MEDLEMSB_Click(sender As Object, e As EventArgs) Handles MEDLEMSB.Click
        System.Diagnostics.Process.Start(sokvag & "VMedlemsreg.exe")
        Me.Close()
    End Sub

    Private Sub RECEPTB_Click(sender As Object, e As EventArgs) Handles RECEPTB.Click
        System.Diagnostics.Process.Start(sokvag & "DradariaRECEPTnet.exe")
        Me.Close()
    End Sub

    Private Sub LonB_Click(sender As Object, e As EventArgs) Handles LonB.Click
        System.Diagnostics.Process.Start(sokvag & "DradariaLONnet.exe")
        Me.Close()
    End Sub

    Private Sub REDB_Click(sender As Object, e As EventArgs) Handles REDB.Click
        System.Diagnostics.Process.Start(sokvag & "DradariaREDnet.exe")
        Me.Close()
    End Sub

    Private Sub OLFB_Click(sender As Object, e As EventArgs) Handles OLFB.Click
        System.Diagnostics.Process.Start(sokvag & "DradariaOLFnet.exe")
        Me.Close()
    End Sub

End Class
