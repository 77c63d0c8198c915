' Code-behind for a personal start menu form that fills its labels from shared session values on
' load, picks which controls to show by permission, and starts separate Dradaria programs on
' button clicks. Load fills UserIDdL from userIDd before getPersMenu reads that label, and fills
' the user list before selecting the current user in it. Each start button passes the same session
' switches to the program it starts; only the target differs.
Imports System.Windows
Partial Public Class PersonligMenyF
    Inherits System.Windows.Forms.Form

    Private Sub PersonligMenyF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Centres on the primary screen's working area, which excludes the taskbar.
        Dim AppRect As Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The float division result is rounded when assigned to Top: a working height of 1040 and
        ' a form height of 601 give 520 - 300.5 = 219.5, which becomes 220.
        Top = (AppRect.Height / 2) - (Height / 2)
        Left = (AppRect.Width / 2) - (Width / 2)

        ' The user-selection and permission controls are shown only to a user with MaxBehorighet.
        If MaxBehorighet = True Then
            UserIDCB.Visible = True
            NyB.Visible = True
            Label2.Visible = True
            Label4.Visible = True
            BehorighetB.Visible = True
        Else
            UserIDCB.Visible = False
            NyB.Visible = False
            Label2.Visible = False
            Label4.Visible = False
            BehorighetB.Visible = False
        End If

        Ver.Text = "MenyVer: " & mversion

        Huvud.Text = "Dradaria 2026" & " - " & "Personlig meny"
        datum.Text = today
        KlientIdl.Text = "KlientID:" & KlientID
        odbcsource.Text = "ODBCsource:" & odbcsourcer
        databas.Text = "Databasnamn:" & databasnamn
        Gnamn.Text = Firmanamn
        ForetagsnamnL.Text = Firmanamn


        ' These labels must be filled before getPersMenu, which takes its user ID from
        ' UserIDdL.Text rather than from userIDd.
        UserNamnL.Text = username
        UserIDdL.Text = userIDd
        UserpasswordL.Text = Userpassword


        NyB.PerformClick()


        ' The personal menu is loaded only after NyB's click handler has run, and before
        ' DoljCheckboxes and behorighetcheck.
        getPersMenu(UserIDdL.Text)

        DoljCheckboxes()

        Label11.Visible = False
        Label1.Visible = False

        behorighetcheck()
        ' The user list is filled first, so setting UserIDCB.Text afterwards can select the
        ' logged-in user's entry.
        getusernames("")
        UserIDCB.Text = userIDd

        ' Each version is read from a local .cfg file by laslokal2, kept in a shared variable and
        ' shown next to its program.
        OLFVersion = laslokal2("OLFVersion.cfg")
        OLFVerL.Text = "Ver: " & OLFVersion
        REDVersion = laslokal2("REDVersion.cfg")
        REDVerL.Text = "Ver: " & REDVersion
        RECEPTVersion = laslokal2("RECEPTVersion.cfg")
        RECVerL.Text = "Ver: " & RECEPTVersion
        CalVersion = laslokal2("CALVersion.cfg")
        CALVerL.Text = "Ver: " & CalVersion
        LABVersion = laslokal2("LABVersion.cfg")
        LABVerL.Text = "Ver: " & LABVersion

    End Sub


    Private Sub Huvud_Click(sender As Object, e As EventArgs) Handles Huvud.Click
        ' Clicking the heading reruns the same permission check that Load runs.
        behorighetcheck()

    End Sub


    Private Sub OLFStartB_Click(sender As Object, e As EventArgs) Handles OLFStartB.Click
        Dim p As New System.Diagnostics.ProcessStartInfo

        p.FileName = "DradariaOLFnet.exe"

        ' The command line reads "/Typ PMN /DBID <KlientID> /DB <databasnamn> /UserID <userIDd>
        ' /UserLosen <Userpassword> /ODBC <odbcsourcer> /Target startmeny", with values unquoted,
        ' so a value containing a space reaches the started program as more than one argument.
        p.Arguments = "/Typ PMN" & " " & "/DBID " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & "" & odbcsourcer & " " & "/Target startmeny "

        ' The file name has no folder, so the executable must be found from the current directory
        ' or the search path, and Process.Start fails if it cannot be found.
        System.Diagnostics.Process.Start(p)

    End Sub

    Private Sub OLF04B_Click(sender As Object, e As EventArgs) Handles OLF04B.Click

        Dim p As New System.Diagnostics.ProcessStartInfo

        p.FileName = "DradariaOLFnet.exe"

        ' Same switches as OLFStartB, but the target is OrdFaktF.
        p.Arguments = "/Typ PMN" & " " & "/DBID " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & "" & odbcsourcer & " " & "/Target OrdFaktF"

        System.Diagnostics.Process.Start(p)

    End Sub

    Private Sub Button1dd_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start(sokvag & "DradariaOLFnet.exe")
    End Sub

    Private Sub OLF07B_Click(sender As Object, e As EventArgs) Handles OLF07B.Click

        Dim p As New System.Diagnostics.ProcessStartInfo

        p.FileName = "DradariaOLFnet.exe"

        ' Same switches, with BestallningMenyF as the target.
        p.Arguments = "/Typ PMN" & " " & "/DBID " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & "" & odbcsourcer & " " & "/Target BestallningMenyF"

        System.Diagnostics.Process.Start(p)

    End Sub

    Private Sub RECStartB_Click(sender As Object, e As EventArgs) Handles RECStartB.Click


        Dim p As New System.Diagnostics.ProcessStartInfo

        p.FileName = "DradariaRECEPTnet.exe"


        ' The switches match the OLF buttons, but DradariaRECEPTnet.exe is started.
        p.Arguments = "/Typ PMN" & " " & "/DBID " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & "" & odbcsourcer & " " & "/Target Startmeny "


        System.Diagnostics.Process.Start(p)

    End Sub

    Private Sub CALStartB_Click(sender As Object, e As EventArgs) Handles CALStartB.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaCalender.exe"
        ' Building "/DBID" and KlientID as separate pieces gives the same "/DBID <KlientID>" text
        ' as the other buttons.
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "Startmeny"
        System.Diagnostics.Process.Start(myprogram)
    End Sub

    Private Sub REC02B_Click(sender As Object, e As EventArgs) Handles REC02B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaRECEPTnet.exe"
        ' Starts the recipe program with OmtappningOrderF as the target.
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "OmtappningOrderF"
        System.Diagnostics.Process.Start(myprogram)
    End Sub

    Private Sub AvslutaK_Click(sender As Object, e As EventArgs) Handles AvslutaK.Click
        ' Closing the form does not stop any programs already started from it.
        Close()
    End Sub

End Class
