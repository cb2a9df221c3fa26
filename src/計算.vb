Public Module 計算
End Module
