' Stores a version value from one settings line into the field matching the line's leading key.
Partial Public Class PersonligMenyF
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Values start two characters past the key, skipping one separator: "OLFversion=..." yields up
    ''' to 50 characters from position 12. Unmatched lines change nothing; always returns "1".
    ''' </summary>
    Function parserad2(ByVal rad As String)
        If Strings.Left(rad, 10) = "OLFversion" Then OLFVersion = BLANKBORT(Mid(rad, 12, 50))
        If Strings.Left(rad, 10) = "REDversion" Then REDVersion = BLANKBORT(Mid(rad, 12, 50))
        If Strings.Left(rad, 10) = "MEDversion" Then MEDVersion = BLANKBORT(Mid(rad, 12, 50))
        If Strings.Left(rad, 10) = "LABversion" Then LABVersion = BLANKBORT(Mid(rad, 12, 50))
        If Strings.Left(rad, 10) = "LONversion" Then LONVersion = BLANKBORT(Mid(rad, 12, 50))
        If Strings.Left(rad, 13) = "RECEPTversion" Then RECEPTVersion = BLANKBORT(Mid(rad, 15, 50))
        If Strings.Left(rad, 22) = "VRECEPTRESEARCHversion" Then RECEPTRESEARCHVersion = BLANKBORT(Mid(rad, 24, 50))
        Return "1"
    End Function

    Private Sub VisaLosenCB_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

End Class
