Module MDlib
    ' The program folder, where the menu's files and the module programs lie.
    Public sokvag As String = AppDomain.CurrentDomain.BaseDirectory()
    Public mversion As String
    Public franPM As String

    ' The company and the user chosen in Foretag.
    Public KlientID As String
    Public Firmanamn As String
    Public databasnamn As String
    Public odbcsourcer As String
    Public odbclosen As String = "<ODBC_PASSWORD>"
    Public userIDd As String
    Public username As String
    Public Userpassword As String

    ' The user's permissions, read from BehorReg by GetNewBehorighet.
    Public MaxBehorighet As Boolean
    Public TotCal As Boolean
    Public TotLab As Boolean
    Public TotRec As Boolean
    Public TotRed As Boolean
    Public TotOLF As Boolean
    Public MOLFKundreg As Boolean
    Public MOLFKundres As Boolean
    Public MOLFProdreg As Boolean
    Public MOLFOrderFakt As Boolean
    Public MOLFArbOrder As Boolean
    Public MOLFInlev As Boolean
    Public MOLFBestall As Boolean
    Public BRECBegrOmtappning As Boolean
    Public BOLFBegProdpriser As Boolean
    Public BOLFAnkomnstKontroll As Boolean
    Public BCalEndastVisning As Boolean

    ' The installed module versions, read from the <X>Version.cfg files.
    Public OLFVersion As String
    Public REDVersion As String
    Public MEDVersion As String
    Public LABVersion As String
    Public LONVersion As String
    Public RECEPTVersion As String
    Public RECEPTRESEARCHVersion As String
    Public CalVersion As String

    Function BLANKBORT(blankkoll As String)
        On Error Resume Next
        For i As Integer = 1 To 50
            If Len(blankkoll) > 0 Then
                If Asc(Microsoft.VisualBasic.Right(blankkoll, 1)) < 33 Then
                    blankkoll = Microsoft.VisualBasic.Left(blankkoll, Len(blankkoll) - 1)
                End If
                If Asc(Microsoft.VisualBasic.Left(blankkoll, 1)) < 33 Then
                    blankkoll = Microsoft.VisualBasic.Right(blankkoll, Len(blankkoll) - 1)
                End If
            End If
        Next
        Return (blankkoll)
    End Function

    ' A database value as a string: "" where the column is NULL.
    Function Nullhantering(varde As Object, typ As String)
        If IsDBNull(varde) Then Return ""
        Return varde
    End Function
End Module
