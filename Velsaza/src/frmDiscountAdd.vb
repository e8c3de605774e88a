''' <summary>Add/edit one discount program (DiscountProgram); Idx as the settings list's SubItems(4).</summary>
Public Class frmDiscountAdd
    Inherits frmConfigItemAdd

    Public Sub New()
        MyBase.New()
        Define("할인 프로그램", "DiscountProgram", "Idx", New String() {"ProgramName;할인 프로그램;T;1", "DiscountDiv;할인 구분;C:%|원;1", _
               "DiscountPrice;할인금액;N;1", "CutTF;천단위절사;B;0", "PriceOnlyTF;수강료만 적용;B;0"})
        OrderColumn = "OrderNumber"
    End Sub
End Class
