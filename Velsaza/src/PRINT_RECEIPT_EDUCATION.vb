' *******************************************************************************************************
' 교육청 양식 영수증(교습비 등 영수증): 선택한 납부들을 PRINT_RECEIPT와 같은 양식에
' 교육청 제목과 구분(교습비/기타경비)으로 출력한다.
' *******************************************************************************************************
Module PRINT_RECEIPT_EDUCATION

    Public Sub PrintDocumentReceipt_Education(ByVal MemberCode As String, ByVal PayIdx As String, ByVal Categoris As String)
        ' 수강료는 교습비, 그 밖의 항목은 기타경비로 적는다.
        If Categoris = "수강료" Then
            PRINT_RECEIPT.ReceiptTitle = "교습비 영수증"
        Else
            PRINT_RECEIPT.ReceiptTitle = "교습비 등 영수증(기타경비)"
        End If
        PRINT_RECEIPT.PrintReceipt(MemberCode, PayIdx)
    End Sub

End Module
