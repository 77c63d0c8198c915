Public Class BehörighetNyF
    ' BehorReg in the grid; the command builder writes the grid's changes back by the key UserID.
    Dim adapter As Odbc.OdbcDataAdapter
    Dim behorreg As New DataTable

    Private Sub BehörighetNyF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim konstr As String = "DSN=" & odbcsourcer & "; Database=" & databasnamn & ";Uid=v2000;Pwd=" & odbclosen
        adapter = New Odbc.OdbcDataAdapter("SELECT * FROM BehorReg", konstr)
        Dim byggare As New Odbc.OdbcCommandBuilder(adapter)
        adapter.Fill(behorreg)
        ' A user added in the grid has the permissions that are not ticked off, not NULL.
        For Each kolumn As DataColumn In behorreg.Columns
            If kolumn.DataType Is GetType(Boolean) Then kolumn.DefaultValue = False
        Next
        BehorRegDGV.DataSource = behorreg
    End Sub

    Private Sub SparaB_Click(sender As Object, e As EventArgs) Handles SparaB.Click
        BehorRegDGV.EndEdit()
        adapter.Update(behorreg)
    End Sub

    ' A new user is a new row of the table (the grid's own new row fails under Mono), filled in the grid.
    Private Sub NyB_Click(sender As Object, e As EventArgs) Handles NyB.Click
        Dim ny As DataRow = behorreg.NewRow()
        behorreg.Rows.Add(ny)
        For Each rad As DataGridViewRow In BehorRegDGV.Rows
            If rad.DataBoundItem.Row Is ny Then BehorRegDGV.CurrentCell = rad.Cells("UserID")
        Next
        BehorRegDGV.Focus()
    End Sub

End Class
