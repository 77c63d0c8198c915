Imports System.Data.Odbc
Imports System.IO

Partial Public Class PersonligMenyF
    Inherits Form

    ''' <summary>
    ''' Leaves menu editing: hides every choice box, its label and Label11, but not the buttons, so
    ''' the buttons that getPersMenu and the boxes made visible stay as they are. The controls
    ''' listed here and in ShowCheckboxes must stay the same set, or a box would be shown and never
    ''' hidden again.
    ''' </summary>
    Sub DoljCheckboxes()
        OLFStartCB.Visible = False
        OLF01CB.Visible = False
        OLF02CB.Visible = False
        OLF03CB.Visible = False
        OLF04CB.Visible = False
        OLF05CB.Visible = False
        OLF06CB.Visible = False
        OLF07CB.Visible = False
        OLF08CB.Visible = False
        OLF09CB.Visible = False

        REDStartCB.Visible = False
        RED01CB.Visible = False
        RED02CB.Visible = False
        RED03CB.Visible = False
        RED04CB.Visible = False
        RED05CB.Visible = False

        CALStartCB.Visible = False

        RECStartCB.Visible = False
        REC01CB.Visible = False
        REC02CB.Visible = False

        LABStartCB.Visible = False
        LAB01CB.Visible = False
        LAB02CB.Visible = False
        LAB03CB.Visible = False
        LAB04CB.Visible = False
        LAB05CB.Visible = False

        OLFStartL.Visible = False
        OLF01L.Visible = False
        OLF02L.Visible = False
        OLF03L.Visible = False
        OLF04L.Visible = False
        OLF05L.Visible = False
        OLF06L.Visible = False
        OLF07L.Visible = False
        OLF08L.Visible = False
        OLF09L.Visible = False

        REDStartL.Visible = False
        RED01L.Visible = False
        RED02L.Visible = False
        RED03L.Visible = False
        RED04L.Visible = False
        RED05L.Visible = False
        CALStartL.Visible = False

        RECStartL.Visible = False
        REC01L.Visible = False
        REC02L.Visible = False

        LABStartL.Visible = False
        LAB01L.Visible = False
        LAB02L.Visible = False
        LAB03L.Visible = False
        LAB04L.Visible = False
        LAB05L.Visible = False

        Label11.Visible = False
        ' Label1 stays visible here; UserIDCB_SelectedIndexChanged hides it right after calling
        ' this.
        Label1.Visible = True
    End Sub

    ''' <summary>
    ''' Enters menu editing, the mirror of DoljCheckboxes: each box shows the state getPersMenu
    ''' loaded, and ticking it shows or hides its button at once through Valruta_CheckedChanged.
    ''' </summary>
    Sub ShowCheckboxes()
        OLFStartCB.Visible = True
        OLF01CB.Visible = True
        OLF02CB.Visible = True
        OLF03CB.Visible = True
        OLF04CB.Visible = True
        OLF05CB.Visible = True
        OLF06CB.Visible = True
        OLF07CB.Visible = True
        OLF08CB.Visible = True
        OLF09CB.Visible = True

        REDStartCB.Visible = True
        RED01CB.Visible = True
        RED02CB.Visible = True
        RED03CB.Visible = True
        RED04CB.Visible = True
        RED05CB.Visible = True
        CALStartCB.Visible = True
        RECStartCB.Visible = True
        REC01CB.Visible = True
        REC02CB.Visible = True
        LABStartCB.Visible = True
        LAB01CB.Visible = True
        LAB02CB.Visible = True
        LAB03CB.Visible = True
        LAB04CB.Visible = True
        LAB05CB.Visible = True


        OLFStartL.Visible = True
        OLF01L.Visible = True
        OLF02L.Visible = True
        OLF03L.Visible = True
        OLF04L.Visible = True
        OLF05L.Visible = True
        OLF06L.Visible = True
        OLF07L.Visible = True
        OLF08L.Visible = True
        OLF09L.Visible = True

        REDStartL.Visible = True
        RED01L.Visible = True
        RED02L.Visible = True
        RED03L.Visible = True
        RED04L.Visible = True
        RED05L.Visible = True
        CALStartL.Visible = True
        RECStartL.Visible = True
        REC01L.Visible = True
        REC02L.Visible = True
        LABStartL.Visible = True
        LAB01L.Visible = True
        LAB02L.Visible = True
        LAB03L.Visible = True
        LAB04L.Visible = True
        LAB05L.Visible = True

        Label11.Visible = True
        Label1.Visible = True

    End Sub

    ' A choice box shows or hides its button: OLF01CB the button OLF01B.
    Private Sub Valruta_CheckedChanged(sender As Object, e As EventArgs) Handles OLFStartCB.CheckedChanged, OLF01CB.CheckedChanged, OLF02CB.CheckedChanged, OLF03CB.CheckedChanged, OLF04CB.CheckedChanged, OLF05CB.CheckedChanged, OLF06CB.CheckedChanged, OLF07CB.CheckedChanged, OLF08CB.CheckedChanged, OLF09CB.CheckedChanged,
            REDStartCB.CheckedChanged, RED01CB.CheckedChanged, RED02CB.CheckedChanged, RED03CB.CheckedChanged, RED04CB.CheckedChanged, RED05CB.CheckedChanged, CALStartCB.CheckedChanged, RECStartCB.CheckedChanged, REC01CB.CheckedChanged, REC02CB.CheckedChanged,
            LABStartCB.CheckedChanged, LAB01CB.CheckedChanged, LAB02CB.CheckedChanged, LAB03CB.CheckedChanged, LAB04CB.CheckedChanged, LAB05CB.CheckedChanged
        ' The sender is one of the boxes listed in Handles or a box passed in by getPersMenu, so
        ' the cast to CheckBox holds.
        Dim valruta As CheckBox = sender
        ' The button name comes from the box name by dropping its last two characters and adding
        ' B: OLF01CB gives OLF01 and then OLF01B. Controls looks only among the form's own
        ' children and returns Nothing for an unknown name, so each box needs a button of that
        ' exact name directly on the form.
        Controls(Strings.Left(valruta.Name, Len(valruta.Name) - 2) & "B").Visible = valruta.Checked
    End Sub

    Private Sub NyB_Click(sender As Object, e As EventArgs) Handles NyB.Click
        ' Only shows the boxes; nothing is stored until SparaB is clicked.
        ShowCheckboxes()
    End Sub

    ' The user's saved menu: one PersMenyReg column a choice box, named as the box without "CB".
    ' A user with no saved menu gets every button.
    Sub getPersMenu(kod As String)
        ' Each query opens its own connection, built from the company variables that Foretag set
        ' at login.
        Dim anslutning As New OdbcConnection("DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen)
        anslutning.Open()
        Dim kommando As New OdbcCommand("SELECT * FROM PersMenyReg WHERE UserID = ?", anslutning)
        ' If turns a Nothing user ID into an empty string, so the parameter is always a string.
        kommando.Parameters.AddWithValue("@UserId", If(kod, ""))
        ' With CloseConnection, closing the reader also closes the connection.
        Dim läsare As OdbcDataReader = kommando.ExecuteReader(CommandBehavior.CloseConnection)
        ' Only the first row is read; sparad is False when the user has no saved menu.
        Dim sparad As Boolean = läsare.Read()
        ' OfType walks only the form's direct children in collection order; SparaB walks the same
        ' list, so reading and writing use the same boxes and columns.
        For Each valruta As CheckBox In Controls.OfType(Of CheckBox)()
            ' OrElse keeps the reader from being indexed when there is no row, where it would
            ' throw. With a row, the column is the box name without CB, so RED03CB reads column
            ' RED03, and its value is converted to Boolean.
            valruta.Checked = Not sparad OrElse läsare(Strings.Left(valruta.Name, Len(valruta.Name) - 2))
            ' The button too, where the box already stood so and CheckedChanged does not come.
            Valruta_CheckedChanged(valruta, EventArgs.Empty)
        Next
        anslutning.Close()
    End Sub

    ''' <summary>
    ''' Saves the shown user's menu by replacing their PersMenyReg row: a delete, then an insert of
    ''' one row holding every box state. Afterwards the boxes are hidden again.
    ''' </summary>
    Private Sub SparaB_Click(sender As Object, e As EventArgs) Handles SparaB.Click
        Dim anslutning As New OdbcConnection("DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen)
        anslutning.Open()
        Dim kommando As New OdbcCommand("DELETE FROM PersMenyReg WHERE UserID = ?", anslutning)
        ' The user is the one shown in UserIDdL, filled by getuserINFO from the UserIDCB choice,
        ' which need not be the user who logged in.
        kommando.Parameters.AddWithValue("@UserId", UserIDdL.Text)
        kommando.ExecuteNonQuery()

        ' The insert keeps the UserID parameter of the delete as its first.
        Dim kolumner As String = "UserID"
        ' Columns, placeholders and parameters grow in step, since ODBC binds ? by position and
        ' ignores the @ names. With boxes OLF01CB and RED01CB the text becomes INSERT INTO
        ' PersMenyReg (UserID, OLF01, RED01) VALUES (?, ?, ?), and the parameters are the user ID
        ' followed by the two Checked values.
        Dim varden As String = "?"
        For Each valruta As CheckBox In Controls.OfType(Of CheckBox)()
            kolumner &= ", " & Strings.Left(valruta.Name, Len(valruta.Name) - 2)
            varden &= ", ?"
            kommando.Parameters.AddWithValue("@" & valruta.Name, valruta.Checked)
        Next
        ' The delete has already run here, so if this insert fails the user is left with no saved
        ' row, and getPersMenu then shows the full menu.
        kommando.CommandText = "INSERT INTO PersMenyReg (" & kolumner & ") VALUES (" & varden & ")"
        kommando.ExecuteNonQuery()
        anslutning.Close()
        ' Leaves edit mode; the buttons keep the visibility the boxes gave them.
        DoljCheckboxes()
    End Sub

    ''' <summary>
    ''' Label18 leaves menu editing without saving; the ticked states and button visibility stay
    ''' until getPersMenu reloads them.
    ''' </summary>
    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click
        DoljCheckboxes()

    End Sub

    ''' <summary>
    ''' Label16 enters menu editing, as NyB does.
    ''' </summary>
    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        ShowCheckboxes()

    End Sub

    ''' <summary>
    ''' Launches a module program, passing the company, database, user, password and ODBC source as
    ''' switch and value pairs joined by spaces, with /Target naming what to open. The test repeats
    ''' the one behorighetcheck uses to enable REDStartB, so a refused click only shows the message.
    ''' </summary>
    Private Sub REDStartB_Click(sender As Object, e As EventArgs) Handles REDStartB.Click
        Dim myprogram As New ProcessStartInfo

        If MaxBehorighet = True Or TotRed = True Then

            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "Startmeny"
            ' Process.Start returns once the program is started; the menu does not wait for it.
            System.Diagnostics.Process.Start(myprogram)
            ' SendToBack moves the menu behind the started program; some launchers below skip this
            ' and keep the menu in front.
            Me.SendToBack()
        Else
            MessageBox.Show("Du har inte behörighet att starta REDnet, kontakta administratör")
        End If
    End Sub

    ''' <summary>
    ''' RED01B to RED05B repeat REDStartB with another /Target and a shorter refusal message.
    ''' </summary>
    Private Sub RED01B_Click(sender As Object, e As EventArgs) Handles RED01B.Click
        Dim myprogram As New ProcessStartInfo
        If MaxBehorighet = True Or TotRed = True Then
            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "DagbokF"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If
    End Sub

    Private Sub RED02B_Click(sender As Object, e As EventArgs) Handles RED02B.Click
        Dim myprogram As New ProcessStartInfo
        If MaxBehorighet = True Or TotRed = True Then
            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "LevresF"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If
    End Sub

    Private Sub RED03B_Click(sender As Object, e As EventArgs) Handles RED03B.Click
        Dim myprogram As New ProcessStartInfo

        If MaxBehorighet = True Or TotRed = True Then
            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "Levregf"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If

    End Sub

    Private Sub RED04B_Click(sender As Object, e As EventArgs) Handles RED04B.Click
        Dim myprogram As New ProcessStartInfo

        If MaxBehorighet = True Or TotRed = True Then
            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "KontoplanF"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If
    End Sub

    Private Sub RED05B_Click(sender As Object, e As EventArgs) Handles RED05B.Click
        Dim myprogram As New ProcessStartInfo

        If MaxBehorighet = True Or TotRed = True Then
            myprogram.FileName = "DradariaREDnet.exe"
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "RedrapportF"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If
    End Sub



    ''' <summary>
    ''' Also allowed with MOLFKundreg alone, the same flag that enables OLF01B in behorighetcheck.
    ''' </summary>
    Private Sub OLF01B_Click(sender As Object, e As EventArgs) Handles OLF01B.Click
        Dim myprogram As New ProcessStartInfo

        If MaxBehorighet = True Or TotOLF = True Or MOLFKundreg = True Then
            myprogram.FileName = "DradariaOLFnet.exe"
            ' Here '/Target ' followed by ' ' leaves two spaces before the target name; OLF05B,
            ' OLF06B and OLF09B build it the same way.
            myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target " & " " & "KundregF"
            System.Diagnostics.Process.Start(myprogram)
            Me.SendToBack()
        Else
            MessageBox.Show("Du saknar behörighet , kontakta administratör")
        End If
    End Sub

    ''' <summary>
    ''' OLF02B, OLF03B, OLF05B, OLF06B, OLF08B, OLF09B and the REC and LAB launchers test no
    ''' permission themselves; whether they can be clicked rests only on Enabled, set in
    ''' behorighetcheck.
    ''' </summary>
    Private Sub OLF02B_Click(sender As Object, e As EventArgs) Handles OLF02B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "ProdregF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()

    End Sub

    Private Sub OLF03B_Click(sender As Object, e As EventArgs) Handles OLF03B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "KundreskF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub


    Private Sub OLF05B_Click(sender As Object, e As EventArgs) Handles OLF05B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target " & " " & "ArbetsOrderF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()

    End Sub

    Private Sub OLF06B_Click(sender As Object, e As EventArgs) Handles OLF06B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target " & " " & "LeveransRegistreringF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    ''' <summary>
    ''' There is no SendToBack here, nor in OLF09B, REC01B or LABStartB, so the menu stays in front
    ''' of the started program.
    ''' </summary>
    Private Sub OLF08B_Click(sender As Object, e As EventArgs) Handles OLF08B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "RapporterF"
        System.Diagnostics.Process.Start(myprogram)

    End Sub

    Private Sub OLF09B_Click(sender As Object, e As EventArgs) Handles OLF09B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaOLFnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target " & " " & "StatistikF"
        System.Diagnostics.Process.Start(myprogram)
    End Sub


    Private Sub REC01B_Click(sender As Object, e As EventArgs) Handles REC01B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaRECEPTnet.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "RecepthanteringF"
        System.Diagnostics.Process.Start(myprogram)
    End Sub

    Private Sub LABStartB_Click(sender As Object, e As EventArgs) Handles LABStartB.Click
        Dim myprogram As New ProcessStartInfo

        ' Only this launcher gives a full path, the program folder from Application.StartupPath;
        ' the others pass a bare file name.
        myprogram.FileName = Path.Combine(Application.StartupPath, "DradariaLab.exe")
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "LabStartF"
        System.Diagnostics.Process.Start(myprogram)
    End Sub

    Private Sub LAB01B_Click(sender As Object, e As EventArgs) Handles LAB01B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaLab.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "LabHanteringF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    Private Sub LAB02B_Click(sender As Object, e As EventArgs) Handles LAB02B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaLab.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "InleveransF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    Private Sub LAB03B_Click(sender As Object, e As EventArgs) Handles LAB03B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaLab.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "BatchreporterF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    Private Sub LAB04B_Click(sender As Object, e As EventArgs) Handles LAB04B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaLab.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "AnteckningarF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    Private Sub LAB05B_Click(sender As Object, e As EventArgs) Handles LAB05B.Click
        Dim myprogram As New ProcessStartInfo

        myprogram.FileName = "DradariaLab.exe"
        myprogram.Arguments = "/Typ PMN" & " " & "/DBID" & " " & KlientID & " " & "/DB" & " " & databasnamn & " " & "/UserID" & " " & userIDd & " " & "/UserLosen" & " " & Userpassword & " " & "/ODBC" & " " & odbcsourcer & " " & "/Target" & " " & "VistsF"
        System.Diagnostics.Process.Start(myprogram)
        Me.SendToBack()
    End Sub

    ''' <summary>
    ''' Recomputes the Enabled state of each module button from the shared permission flags. Without
    ''' MaxBehorighet, all OLF buttons and every start button are first turned off; each module's
    ''' Tot flag then turns its block on, with an Else for LAB, REC and RED; the single MOLF and B
    ''' flags can only turn buttons on. Because each button ends up set from the current flags
    ''' alone, it can be called again after GetNewBehorighet loads another user.
    ''' </summary>
    Sub behorighetcheck()
        If MaxBehorighet = False Then
            OLFStartB.Enabled = False
            OLF01B.Enabled = False
            OLF02B.Enabled = False
            OLF03B.Enabled = False
            OLF04B.Enabled = False
            OLF05B.Enabled = False
            OLF06B.Enabled = False
            OLF07B.Enabled = False
            OLF08B.Enabled = False
            OLF09B.Enabled = False

            CALStartB.Enabled = False
            LABStartB.Enabled = False

            RECStartB.Enabled = False

            REDStartB.Enabled = False
        End If

        ' No Else here: without MaxBehorighet the first block has already turned CALStartB off.
        If TotCal = True Or MaxBehorighet = True Then
            CALStartB.Enabled = True
        End If


        ' For LAB, REC and RED the Else turns the whole block off, including the start button the
        ' first block handled.
        If TotLab = True Or MaxBehorighet = True Then
            LABStartB.Enabled = True
            LAB01B.Enabled = True
            LAB02B.Enabled = True
            LAB03B.Enabled = True
            LAB04B.Enabled = True
            LAB05B.Enabled = True
        Else
            LABStartB.Enabled = False
            LAB01B.Enabled = False
            LAB02B.Enabled = False
            LAB03B.Enabled = False
            LAB04B.Enabled = False
            LAB05B.Enabled = False
        End If

        If TotRec = True Or MaxBehorighet = True Then
            RECStartB.Enabled = True
            REC01B.Enabled = True
            REC02B.Enabled = True
        Else
            RECStartB.Enabled = False
            REC01B.Enabled = False
            REC02B.Enabled = False
        End If


        If TotRed = True Or MaxBehorighet = True Then
            REDStartB.Enabled = True
            RED01B.Enabled = True
            RED02B.Enabled = True
            RED03B.Enabled = True
            RED04B.Enabled = True
            RED05B.Enabled = True
        Else
            REDStartB.Enabled = False
            RED01B.Enabled = False
            RED02B.Enabled = False
            RED03B.Enabled = False
            RED04B.Enabled = False
            RED05B.Enabled = False
        End If


        ' No Else: without MaxBehorighet the first block has already turned OLF01B to OLF09B off,
        ' so with TotOLF False they stay off unless a single flag below turns one on.
        If TotOLF = True Or MaxBehorighet = True Then
            OLFStartB.Enabled = True
            OLF01B.Enabled = True
            OLF02B.Enabled = True
            OLF03B.Enabled = True
            OLF04B.Enabled = True
            OLF05B.Enabled = True
            OLF06B.Enabled = True
            OLF07B.Enabled = True
            OLF08B.Enabled = True
            OLF09B.Enabled = True
        End If

        ' Example: with MaxBehorighet and TotOLF False and MOLFKundreg True, the first block turns
        ' OLF01B off and this line turns it back on, while the other OLF buttons stay off.
        If MOLFKundreg = True Then
            OLF01B.Enabled = True
        End If

        If MOLFKundres = True Then
            OLF03B.Enabled = True
        End If
        If MOLFProdreg = True Then
            OLF02B.Enabled = True
        End If
        If MOLFOrderFakt = True Then
            OLF04B.Enabled = True
        End If
        If MOLFArbOrder = True Then
            OLF05B.Enabled = True
        End If
        If MOLFInlev = True Then
            OLF06B.Enabled = True
        End If
        If MOLFBestall = True Then
            OLF07B.Enabled = True
        End If


        ' These B flags reopen a single button even when its module flag is off. With TotLab
        ' False, the Else above turned LABStartB off; BRECBegrOmtappning turns it back on while
        ' LAB01B to LAB05B stay off.
        If BRECBegrOmtappning = True Then
            LABStartB.Enabled = True
        End If
        ' OLF02B is also enabled by MOLFProdreg, and OLF07B below by MOLFBestall; either flag is
        ' enough.
        If BOLFBegProdpriser = True Then
            OLF02B.Enabled = True
        End If
        If BOLFAnkomnstKontroll = True Then
            OLF07B.Enabled = True
        End If
        If BCalEndastVisning = True Then
            CALStartB.Enabled = True
        End If

    End Sub


    Private Sub TillStartMenyB_Click(sender As Object, e As EventArgs) Handles TillStartMenyB.Click
        ' The flag is set before Show, so it is in place by the time StartF's Load runs on its
        ' first showing.
        franPM = "Ja"


        StartF.Show()
        ' Closing disposes this modeless form; a later PersonligMenyF reference creates a new
        ' default instance.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills UserIDCB with the UserID of each BehorReg row, in the order the driver returns them,
    ''' and always returns a single space.
    ''' </summary>
    Function getusernames(kod As String)

        Dim Res As System.Object
        Dim sqlk As String

        Dim anslutning As OdbcConnection
        Dim konstr As String

        ' öppnandet av kopplingen
        konstr = "DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen
        anslutning = New OdbcConnection(konstr)
        anslutning.Open()


        ' Select-uttryck 

        sqlk = "SELECT * FROM BehorReg"
        ' Läsning och utskrift
        Dim kommando As OdbcCommand
        Dim läsare As OdbcDataReader

        Res = " "

        ' DataSource is cleared first because Items cannot be changed while a data source is
        ' bound.
        UserIDCB.DataSource = Nothing
        UserIDCB.Items.Clear()

        kommando = New OdbcCommand(sqlk, anslutning)
        läsare = kommando.ExecuteReader(CommandBehavior.CloseConnection)
        If läsare.HasRows Then

            UserIDCB.DataSource = Nothing
            UserIDCB.Items.Clear()

            Do While läsare.Read
                ' A NULL UserID becomes an empty entry through Nullhantering.
                UserIDCB.Items.Add(Nullhantering(läsare("UserID"), "S"))
            Loop
        End If

        ' Rensa upp
        anslutning.Close()
        Return Res

    End Function
    ''' <summary>
    ''' The order matters. GetNewBehorighet loads the shared flags and, when a row is found,
    ''' replaces userIDd, username and Userpassword, so later launches carry the chosen user.
    ''' getPersMenu sets the boxes and buttons, and DoljCheckboxes leaves edit mode. getuserINFO
    ''' fills UserIDdL, which SparaB saves under. behorighetcheck must come after GetNewBehorighet
    ''' because it reads the flags.
    ''' </summary>
    Private Sub UserIDCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UserIDCB.SelectedIndexChanged
        GetNewBehorighet(UserIDCB.Text)
        getPersMenu(UserIDCB.Text)
        DoljCheckboxes()
        Label11.Visible = False
        Label1.Visible = False
        getuserINFO(UserIDCB.Text)
        behorighetcheck()

    End Sub

    ''' <summary>
    ''' Shows the chosen user's ID, name and password in the three labels. With no matching row the
    ''' labels keep their old text; with several rows the last row's values remain. It always
    ''' returns an empty string.
    ''' </summary>
    Function getuserINFO(kod As String)

        Dim Res As System.Object
        Dim sqlk As String

        Dim anslutning As OdbcConnection
        Dim konstr As String

        ' öppnandet av kopplingen
        konstr = "DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen
        anslutning = New OdbcConnection(konstr)
        anslutning.Open()

        ' Select-uttryck 

        sqlk = "SELECT * FROM BehorReg"
        sqlk = sqlk & " WHERE UserId = ?"
        ' Läsning och utskrift
        Dim kommando As OdbcCommand
        Dim läsare As OdbcDataReader

        Res = ""

        kommando = New OdbcCommand(sqlk, anslutning)
        kommando.Parameters.AddWithValue("@UserId", If(kod, ""))
        läsare = kommando.ExecuteReader(CommandBehavior.CloseConnection)
        If läsare.HasRows Then

            Do While läsare.Read

                UserIDdL.Text = Nullhantering(läsare("UserID"), "S")
                UserNamnL.Text = Nullhantering(läsare("Usernamn"), "S")
                UserpasswordL.Text = Nullhantering(läsare("UserPassword"), "S")
            Loop
        End If

        ' Rensa upp
        anslutning.Close()
        Return Res

    End Function


    ''' <summary>
    ''' Loads the user's BehorReg row into the shared module variables and returns Ja when a row
    ''' exists, otherwise an empty string. Foretag uses the result together with Userpassword for
    ''' the login; the menu calls it when another user is picked.
    ''' </summary>
    Function GetNewBehorighet(kod As String)

        Dim Res As System.Object
        Dim sqlk As String

        Dim anslutning As OdbcConnection
        Dim konstr As String

        ' öppnandet av kopplingen
        konstr = "DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen
        anslutning = New OdbcConnection(konstr)
        anslutning.Open()

        ' Select-uttryck 

        sqlk = "SELECT * FROM BehorReg"
        sqlk = sqlk & " WHERE UserId = ?"
        ' Läsning och utskrift
        Dim kommando As OdbcCommand
        Dim läsare As OdbcDataReader

        Res = ""

        kommando = New OdbcCommand(sqlk, anslutning)
        kommando.Parameters.AddWithValue("@UserId", If(kod, ""))
        läsare = kommando.ExecuteReader(CommandBehavior.CloseConnection)
        ' With no row, every permission flag is reset, so the previous user's rights cannot
        ' remain; userIDd, username and Userpassword are left as they were.
        If Not läsare.HasRows Then

            MaxBehorighet = False
            TotCal = False
            TotLab = False
            TotRec = False
            TotRed = False
            TotOLF = False

            MOLFKundreg = False
            MOLFKundres = False
            MOLFProdreg = False
            MOLFOrderFakt = False
            MOLFArbOrder = False
            MOLFInlev = False
            MOLFBestall = False

            BRECBegrOmtappning = False
            BOLFBegProdpriser = False

            BOLFAnkomnstKontroll = False
            BCalEndastVisning = False
        Else

            Do While läsare.Read

                'vad vill vi ha
                userIDd = Nullhantering(läsare("UserID"), "S")
                username = Nullhantering(läsare("Usernamn"), "S")
                Userpassword = Nullhantering(läsare("UserPassword"), "S")

                ' Each column value is converted implicitly to Boolean. The reader's name lookup
                ' falls back to a case-insensitive match, so names such as Totlab and TotOlf match
                ' their columns whatever case the columns use.
                MaxBehorighet = (läsare("MaxBehorighet"))
                TotCal = (läsare("TotCal"))
                TotLab = (läsare("Totlab"))
                TotRec = (läsare("TotRec"))
                TotRed = (läsare("TotRed"))
                TotOLF = (läsare("TotOlf"))

                MOLFKundreg = (läsare("MOLFKundreg"))
                MOLFKundres = (läsare("MOLFKundres"))
                MOLFProdreg = (läsare("MOLFProdreg"))
                MOLFOrderFakt = (läsare("MOLFOrderFakt"))
                MOLFArbOrder = (läsare("MOLFArbOrder"))
                MOLFInlev = (läsare("MOLFInlev"))
                MOLFBestall = (läsare("MOLFBestall"))

                BRECBegrOmtappning = (läsare("BRECBegrOmtappning"))
                BOLFBegProdpriser = (läsare("BOLFBegProdpriser"))

                BOLFAnkomnstKontroll = (läsare("BOLFAnkomnstKontroll"))
                BCalEndastVisning = (läsare("BCalEndastVisning"))

                ' With more than one row, the last row's values are the ones kept.
                Res = "Ja"
            Loop
        End If

        ' Rensa upp
        anslutning.Close()
        Return Res

    End Function

    Private Sub BehorighetB_Click(sender As Object, e As EventArgs) Handles BehorighetB.Click
        ' Shows the permission editor's default instance; Show is modeless, so the menu stays
        ' usable while the editor is open.
        BehörighetNyF.Show()
    End Sub

    ''' <summary>
    ''' Returns what follows the first = on the first line of the file sokvag &amp; progr, with
    ''' BLANKBORT trimming characters below code 33 from both ends. Example: for "X=  abc ", InStr
    ''' gives 2, Right keeps the last 6 characters, "  abc ", and trimming leaves "abc". A line
    ''' without = comes back whole, since InStr then gives 0. An empty file gives an empty string,
    ''' and a read error is written to the console with the result left empty.
    ''' </summary>
    Function laslokal2(progr As String) As Object

        laslokal2 = ""

        Try

            'open the file
            Dim objReader As New System.IO.StreamReader(sokvag + progr)
            'read the first line

            Dim text As String = objReader.ReadLine()

            laslokal2 = Strings.Right(text, Len(text) - InStr(text, "="))
            laslokal2 = BLANKBORT(laslokal2)
            objReader.Close()
        Catch e As Exception
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(e.Message)
        End Try

    End Function

End Class
