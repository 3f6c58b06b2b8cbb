Module frmCareVender
    Friend Structure VenderCode
        Dim Code As String      '거래처코드
        Dim Name As String      '거래처명
        Dim AltName As String   '거래처약칭
        Dim Saup As String      '사업자
        Dim Representative As String       '대표자
        Dim Tel As String       '전화번호
        Dim Fax As String       '팩스번호
        Dim Email As String     '이메일주소
        Dim UpCode As String
        Dim Uptae As String       '업태
        Dim Upjong As String       '업종
        Dim StartDate As String      '시작일자
        Dim EndDate As String      '종료일자
        Dim StatusFlag As String        '사용구분
        Dim CreateDT As Date    '입력일자
        Dim Address As String   '주소
    End Structure
End Module
