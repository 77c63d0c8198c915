''' <summary>
''' Picks a company from Foretag.txt and logs the user in. Only lines with a semicolon are kept, so
''' each ForetagCB index is also an index into foretagsrader. Login copies the chosen line into the
''' shared variables and checks the user through PersonligMenyF.
''' </summary>
Public Class Foretag
    ' One line a company from Foretag.txt: KlientID;Firmanamn;Databasnamn;ODBCsource
    Dim foretagsrader As New List(Of String)

    Private Sub Foretag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each rad As String In IO.File.ReadAllLines(sokvag & "Foretag.txt")
            If rad.Contains(";") Then
                foretagsrader.Add(rad)
                ForetagCB.Items.Add(Split(rad, ";")(1))
            End If
        Next
        If ForetagCB.Items.Count > 0 Then ForetagCB.SelectedIndex = 0
    End Sub

    Private Sub LoggaInB_Click(sender As Object, e As EventArgs) Handles LoggaInB.Click
        If UserIDTB.Text = "" Then
            MessageBox.Show("Ange användar-ID")
            Exit Sub
        End If

        ' These must be set first: GetNewBehorighet builds its connection from them and loads the
        ' Userpassword that the And then compares.
        Dim falt() As String = Split(foretagsrader(ForetagCB.SelectedIndex), ";")
        KlientID = falt(0)
        Firmanamn = falt(1)
        databasnamn = falt(2)
        odbcsourcer = falt(3)

        If PersonligMenyF.GetNewBehorighet(UserIDTB.Text) = "Ja" And Userpassword = LosenTB.Text Then
            PersonligMenyF.Show()
            Close()
        Else
            MessageBox.Show("Fel användar-ID eller lösenord")
        End If
    End Sub
End Class
