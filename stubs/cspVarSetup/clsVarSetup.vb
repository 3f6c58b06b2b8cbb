' Stand-in for the maker's cspVarSetup library (which can't be had here), written from the callers in src.
Namespace cspVarSetup

    Public Class clsVarSetup

        ' One row of care.member (filled by src/modCareLogin.vb userReadFromRs).
        Public Structure userRecord
            Public ID As String
            Public Pass As String
            Public Bu As String
            Public Jinchal As String
            Public Name As String
            Public Jungji As String
            Public Part As String
            Public Sign As String
            Public signPath As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
            Public Etc4 As String
            Public Etc5 As String
            Public Etc6 As String
            Public Etc7 As String
            Public Etc8 As String
            Public Etc9 As String
            Public Etc10 As String
            Public inDate As String
            Public pwDate As String
            Public Lock As String
            Public lockDate As String
            Public prevPass As String
            Public Ymd As String
            Public inManager As String
            Public upManager As String
            Public reDate As String
            Public certID As String
            Public certPass As String
            Public certDN As String
            Public certSSN As String
            Public certStatus As String
            Public certSymd As String
            Public certEymd As String
            Public certNumber As String
            Public certDate As String
            Public All As String
            Public aSelect As String
            Public aInsert As String
            Public aUpdate As String
            Public aDelete As String
            Public aPrint As String
            Public authIndex As String
        End Structure

        ' Site settings (type of modCommon.WSREC).
        Public Structure SuRec
            Public DBDir As String
            Public DBEtc As String
            Public PassWord As String
            Public Setup118 As String
            Public Setup199 As String
            Public UserDir As String
        End Structure

    End Class

End Namespace
