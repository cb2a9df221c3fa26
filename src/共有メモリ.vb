Public Module 共有メモリ
End Module
